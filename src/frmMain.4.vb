Imports System.Math
Imports OpenTK
Imports OpenTK.Graphics.OpenGL
Imports AEC_CLASS28

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the stored design values into the controls on the main form and the tab forms. It
    ''' only writes to controls and never reads them back. Setting Checked or Text raises the
    ''' controls' change events when the value actually changes.
    ''' </summary>
    Public Sub SetValue()
        ' aCtl and aGD hold six slots each, and cChk holds five. Each group below fills only the
        ' slots its loop uses.
        Dim aCtl(5) As TextBox
        ' aGD is filled twice further down. The first time it takes three horizontal-distribution
        ' grids, and the second time all six pile-part grids. Until the second fill, slots 3 to 5
        ' hold Nothing.
        Dim aGD(5) As AEC_GRID
        ' cChk is reused for three groups. The two pile-head groups fill slots 0 to 3 only, so
        ' slot 4 stays Nothing until the concentrated-load flags fill all five slots near the end.
        Dim cChk(4) As CheckBox
        TxtGName.Text = Jo.GName
        ' The name is shown both in the main text box and on the wall-composition tab.
        frmTab壁体構成.Label37.Text = Jo.GName

        ' Every value other than 0 and 1 selects RadioBubunH30.
        If Jo.Kento方法 = 0 Then
            ' Checking one radio button clears the others in the same container, so only the
            ' matching button is set.
            RadioAnzen.Checked = True
        ElseIf Jo.Kento方法 = 1 Then
            RadioBubunH19.Checked = True
        Else
            RadioBubunH30.Checked = True
        End If
        ' The three structure-type radios set here are read again at the end of the method to
        ' decide which support-capacity tab page is enabled. Their state after this block
        ' therefore drives that final test.
        If Jo.KisoPtn = 0 Then
            Radio重力式.Checked = True
        ElseIf Jo.KisoPtn = 1 Then
            Radio杭式.Checked = True
        Else
            Radio矢板式.Checked = True
        End If

        ' Any nonzero switch value counts as checked. The same rule applies to the other 0/nonzero
        ' switches below.
        If Jo.SijiSw(0) = 0 Then
            ' The three ChkSijiSw boxes pair by index with the three structure-type radios in the
            ' closing test. SijiSw(0) goes with the gravity type, SijiSw(1) with the pile type and
            ' SijiSw(2) with the sheet-pile type.
            ChkSijiSw0.Checked = False
        Else
            ChkSijiSw0.Checked = True
        End If
        If Jo.SijiSw(1) = 0 Then
            ChkSijiSw1.Checked = False
        Else
            ChkSijiSw1.Checked = True
        End If
        If Jo.SijiSw(2) = 0 Then
            ChkSijiSw2.Checked = False
        Else
            ChkSijiSw2.Checked = True
        End If

        ' Zero selects RadioMaruSw0, and any other value selects RadioRadioMaruSw1. The two names
        ' do not follow the same pattern, so search for both when wiring events.
        If Jo.MaruSw = 0 Then
            RadioMaruSw0.Checked = True
        Else
            RadioRadioMaruSw1.Checked = True
        End If
        ' BlockEnchoSw follows the same zero/nonzero rule, with one radio for each case.
        If Jo.BlockEnchoSw = 0 Then
            RadioBlockEnchoSw0.Checked = True
        Else
            RadioBlockEnchoSw1.Checked = True
        End If

        ' The factors show with two decimals, and the Tansi values with three. Finer digits are
        ' not displayed.
        TxtAnK0.Text = Format(Anzen.Katu(0), "0.00")
        ' Format uses the current culture for the decimal separator. A stored 1 appears as 1.00,
        ' and 0.5 appears as 0.50.
        TxtAnK1.Text = Format(Anzen.Katu(1), "0.00")
        TxtAnK2.Text = Format(Anzen.Katu(2), "0.00")
        ' Each of these rows (Katu, Ten, SijiSuna, SijiNendo, Tansi) takes array slots 0, 1 and 2
        ' in order. The digit at the end of a box name matches the slot it shows.
        TxtAnT0.Text = Format(Anzen.Ten(0), "0.00")
        TxtAnT1.Text = Format(Anzen.Ten(1), "0.00")
        TxtAnT2.Text = Format(Anzen.Ten(2), "0.00")
        TxtAnSS0.Text = Format(Anzen.SijiSuna(0), "0.00")
        TxtAnSS1.Text = Format(Anzen.SijiSuna(1), "0.00")
        TxtAnSS2.Text = Format(Anzen.SijiSuna(2), "0.00")
        TxtAnSN0.Text = Format(Anzen.SijiNendo(0), "0.00")
        TxtAnSN1.Text = Format(Anzen.SijiNendo(1), "0.00")
        TxtAnSN2.Text = Format(Anzen.SijiNendo(2), "0.00")
        TxtTansi0.Text = Format(Anzen.Tansi(0), "0.000")
        TxtTansi1.Text = Format(Anzen.Tansi(1), "0.000")
        TxtTansi2.Text = Format(Anzen.Tansi(2), "0.000")

        ' SelectedIndex accepts only -1 up to Items.Count - 1. A stored index outside that range
        ' throws ArgumentOutOfRangeException, so each combo list must already hold its items when
        ' this runs.
        cmbTen0.SelectedIndex = Anzen.TenHsin(0)
        cmbTen1.SelectedIndex = Anzen.TenHsin(1)
        cmbTen2.SelectedIndex = Anzen.TenHsin(2)

        '部分安全パラメータ-------------------------
        TxtGanmaR00.Text = Format(BubunGanmaR(0, 0), "0.00")
        ' BubunGanmaR is two-dimensional. The first index selects the row (0 or 1) and the second
        ' selects the column (0 to 2), and the two digits in each box name follow that order. For
        ' example, BubunGanmaR(1, 2) goes to TxtGanmaR12.
        TxtGanmaR01.Text = Format(BubunGanmaR(0, 1), "0.00")
        TxtGanmaR02.Text = Format(BubunGanmaR(0, 2), "0.00")
        TxtGanmaR10.Text = Format(BubunGanmaR(1, 0), "0.00")
        TxtGanmaR11.Text = Format(BubunGanmaR(1, 1), "0.00")
        TxtGanmaR12.Text = Format(BubunGanmaR(1, 2), "0.00")
        ' Exactly one of the two panels is visible. The combo panel shows when TenHensinSw is
        ' nonzero, the text panel when it is 0.
        If TenHensinSw = 0 Then
            ' The panels are set directly here, not left to a check-box handler. Setting Checked
            ' raises CheckedChanged only when the value changes, so this keeps the panels matching
            ' the stored switch even when the box already had that state.
            chkTenH.Checked = False
            PanelTenCmb.Visible = False
            PanelTenTxt.Visible = True
        Else
            chkTenH.Checked = True
            PanelTenCmb.Visible = True
            PanelTenTxt.Visible = False
        End If

        '安全パラメータ-------------------------
        txtMyu.Text = Format(Myu, "0.000")

        ' KatuSw has two radios. A zero selects the first, and every other value selects the
        ' second.
        If KatuSw = 0 Then
            RadioKatuSw0.Checked = True
        Else
            RadioKatuSw1.Checked = True
        End If
        ' TenSw has three radios. The values 0 and 1 pick the first two, and everything else,
        ' negatives included, picks RadioTenSw2.
        If TenSw = 0 Then
            RadioTenSw0.Checked = True
        ElseIf TenSw = 1 Then
            RadioTenSw1.Checked = True
        Else
            RadioTenSw2.Checked = True
        End If
        ' The check box follows the usual rule: zero clears it and any other value checks it.
        If e0Sw = 0 Then
            Chke0Sw.Checked = False
        Else
            Chke0Sw.Checked = True
        End If
        ' Siji.Suna_NendoSw chooses between the two soil radios. Zero selects RadioSasituDo, and
        ' anything else selects RadioNenseiDo.
        If Siji.Suna_NendoSw = 0 Then
            RadioSasituDo.Checked = True
        Else
            RadioNenseiDo.Checked = True
        End If
        ' Zero selects RadioButton9, and any other value selects RadioButton2.
        If Siji.SijiDHSw = 0 Then
            RadioButton9.Checked = True
        Else
            RadioButton2.Checked = True
        End If
        ' BishopOutSw uses the same zero/nonzero split between its two radios.
        If BishopOutSw = 0 Then
            RadioBishopOutSw0.Checked = True
        Else
            RadioBishopOutSw1.Checked = True
        End If

        'END  安全パラメータ-------------------------

        Set_Grid_検討ケース(frmTab検討ケース.AeC_GRD検討ケース組合せ)
        ' Set_Grid_検討ケース is used for two different grids, so both show the same case data.
        Set_Grid_水位(frmTab水位.AeC_GRID水位)

        'REL3.08の追加項目-----------------
        Set_Grid_検討ケース(frmTab外力諸元.AeC_GRID他外力集中分布検討ケース)

        ' A value of 0 means 2D. Only 2D mode lets blocks be edited, added or deleted. 3D mode
        ' turns RadioButton6 into a view-only check and disables add and delete.
        If modelData.形状設定方法 = 0 Then  '2D
            RadioButton2D.Checked = True
            ' Both the 2D and 3D buttons are set explicitly, so their states never depend on
            ' sharing one container.
            RadioButton3D.Checked = False
            ' Button3D and Button20 always take opposite Enabled states. In 2D only Button20 is
            ' usable, and in 3D only Button3D.
            frmTab壁体構成.Button3D.Enabled = False
            frmTab壁体構成.Button20.Enabled = True
            frmTab壁体構成.RadioButton6.Text = "編集"
            frmTab壁体構成.ToolTip1.SetToolTip(frmTab壁体構成.RadioButton6, "壁体ブロックの編集")
            ' The caption of the block-detail form changes with the mode. In 2D it carries the
            ' registration suffix, and in 3D it does not.
            frmBlock任意形状.Text = "ブロック詳細－2D登録"
            ' Button3 on the block-detail form is enabled only in 2D mode.
            frmBlock任意形状.Button3.Enabled = True
            frmTab壁体構成.RadioButton7.Enabled = True  '壁体ブロックの追加
            frmTab壁体構成.RadioButton8.Enabled = True  '壁体ブロックの削除
        Else
            ' The 3D branch writes every control the 2D branch writes, each with the opposite
            ' value. A control added to one branch needs a matching line in the other, or it keeps
            ' the state from the previous mode.
            RadioButton2D.Checked = False
            RadioButton3D.Checked = True
            frmTab壁体構成.Button3D.Enabled = True
            frmTab壁体構成.Button20.Enabled = False
            frmTab壁体構成.RadioButton6.Text = "確認"
            frmTab壁体構成.ToolTip1.SetToolTip(frmTab壁体構成.RadioButton6, "壁体ブロックの確認")
            frmBlock任意形状.Text = "ブロック詳細"
            frmBlock任意形状.Button3.Enabled = False
            frmTab壁体構成.RadioButton7.Enabled = False  '壁体ブロックの追加
            frmTab壁体構成.RadioButton8.Enabled = False  '壁体ブロックの削除
        End If

        ' KouzaiPtn zero selects the steel-pipe pile radio, and any other value selects the
        ' H-section pile radio.
        If Kui.KouzaiPtn = 0 Then
            Radio鋼管杭.Checked = True
        Else
            RadioH形鋼杭.Checked = True
        End If

        ' There is no Else here. A CalPtn outside 0-4 leaves the radio buttons as they were.
        If Kui.CalPtn = 0 Then
            Radio変位法.Checked = True
        ElseIf Kui.CalPtn = 1 Then
            Radioフレーム計算.Checked = True
        ElseIf Kui.CalPtn = 2 Then
            Radioチャンの方法.Checked = True
        ElseIf Kui.CalPtn = 3 Then
            RadioC型地盤.Checked = True
        ElseIf Kui.CalPtn = 4 Then
            RadioS型地盤.Checked = True
        End If

        ' Any RetuN other than 1-5, including 0, shows as 6 columns.
        If Kui.RetuN = 1 Then
            Radio1列.Checked = True
        ElseIf Kui.RetuN = 2 Then
            Radio2列.Checked = True
        ElseIf Kui.RetuN = 3 Then
            Radio3列.Checked = True
        ElseIf Kui.RetuN = 4 Then
            Radio4列.Checked = True
        ElseIf Kui.RetuN = 5 Then
            Radio5列.Checked = True
        Else
            Radio6列.Checked = True
        End If
        ' The three displacement values are shown with one decimal, so 2 appears as 2.0.
        txt変位0.Text = Format(Kui.Henni(0), "0.0")
        txt変位1.Text = Format(Kui.Henni(1), "0.0")
        txt変位2.Text = Format(Kui.Henni(2), "0.0")
        ' The array has 12 slots, but only these 8 hold boxes. The loop below must skip exactly
        ' (0,0,1) and every (1,x,1), or it hits an empty slot and throws NullReferenceException.
        Dim aCtlKui(1, 2, 1) As System.Windows.Forms.TextBox
        aCtlKui(0, 0, 0) = TxtKuiAnsiji000
        aCtlKui(0, 1, 0) = TxtKuiAnsiji010
        aCtlKui(0, 2, 0) = TxtKuiAnsiji020
        aCtlKui(0, 1, 1) = TxtKuiAnsiji011
        aCtlKui(0, 2, 1) = TxtKuiAnsiji021
        aCtlKui(1, 0, 0) = TxtKuiAnsiji100
        aCtlKui(1, 1, 0) = TxtKuiAnsiji110
        aCtlKui(1, 2, 0) = TxtKuiAnsiji120

        ' The nested loops visit 2 × 3 × 2 = 12 index triples and skip 4 of them. With iF1 = 0
        ' they write (0,0,0), (0,1,0), (0,1,1), (0,2,0) and (0,2,1). With iF1 = 1 they write
        ' (1,0,0), (1,1,0) and (1,2,0). That is 8 writes, one for each assigned box.
        For iF1 = 0 To 1
            For iF2 = 0 To 2
                For iF3 = 0 To 1
                    ' These two skip tests mirror the slots left empty above. Change both together
                    ' if a box is added or removed.
                    If iF1 = 0 And iF2 = 0 And iF3 = 1 Then
                    ElseIf iF1 = 1 And iF3 = 1 Then
                    Else
                        ' Both the index layout of Ansiji and the layout of the box array are
                        ' (row, column, side).
                        aCtlKui(iF1, iF2, iF3).Text = Format(Kui.Ansiji(iF1, iF2, iF3), "0.00")
                    End If
                Next
            Next
        Next

        ' KT_RootSw drives a single check box by the zero/nonzero rule.
        If Kui.KT_RootSw = 0 Then
            chk杭頭部RootSw.Checked = False
        Else
            chk杭頭部RootSw.Checked = True
        End If

        ' These four material values are shown with one decimal each, so 235 appears as 235.0.
        Txtfyk.Text = Format(Kui.Fyk, "0.0")
        Txtfuk.Text = Format(Kui.Fuk, "0.0")
        TxtZsa.Text = Format(Kui.Zsa, "0.0")
        Txtfck.Text = Format(Kui.Fck, "0.0")

        ' ZcaLimitSw picks a radio only. The limit box below is written whichever radio is chosen,
        ' and nothing here enables or disables it.
        If Kui.ZcaLimitSw = 0 Then
            RadioZcaLimitSw0.Checked = True
        Else
            RadioZcaLimitSw1.Checked = True
        End If
        TxtZcaLimit.Text = Format(Kui.ZcaLimit, "0.0")

        ' SentanPtn_H has three radios. The values 0 and 1 pick the first two, and any other value
        ' picks Radio先端変位2.
        If Kui.SentanPtn_H = 0 Then
            Radio先端変位0.Checked = True
        ElseIf Kui.SentanPtn_H = 1 Then
            Radio先端変位1.Checked = True
        Else
            Radio先端変位2.Checked = True
        End If

        ' SentanPtn_F has only two radios, so every nonzero value selects Radio先端フレーム1.
        If Kui.SentanPtn_F = 0 Then
            Radio先端フレーム0.Checked = True
        Else
            Radio先端フレーム1.Checked = True
        End If
        ' Ec is shown with one decimal.
        TxtEc.Text = Format(Kui.Ec, "0.0")

        ' BanatuForFrameSw picks one of two radios. The value box two lines down is filled in
        ' either case.
        If Kui.BanatuForFrameSw = 0 Then
            RadioBanatuForFrameSw0.Checked = True
        Else
            RadioBanatuForFrameSw1.Checked = True
        End If

        ' This value is shown with three decimals, so a stored 0.25 appears as 0.250.
        txtBanatuForFrameValue.Text = Format(Kui.BanatuForFrameValue, "0.000")

        ' A check box, not a radio pair, under the zero/nonzero rule.
        If Kui.仮想固定点法Sw = 0 Then
            Check仮想固定点法Sw.Checked = False
        Else
            Check仮想固定点法Sw.Checked = True
        End If

        ' 杭頭比較Sw, KPPtn and KExportSw below each use the same two-radio zero/nonzero split.
        If Kui.杭頭比較Sw = 0 Then
            Radio杭頭比較Sw0.Checked = True
        Else
            Radio杭頭比較Sw1.Checked = True
        End If

        If Kui.KPPtn = 0 Then
            RadioKPPtn0.Checked = True
        Else
            RadioKPPtn1.Checked = True
        End If
        If Kui.KExportSw = 0 Then
            RadioKExportSw0.Checked = True
        Else
            RadioKExportSw1.Checked = True
        End If

        ' Keisiki has three radios, and any value from 2 up selects RadioEltKokanInpt. That radio
        ' is read again in the final support-tab test.
        If Yaita.Keisiki = 0 Then
            RadioEltKoYaCtlg.Checked = True
        ElseIf Yaita.Keisiki = 1 Then
            RadioEltKoYaInpt.Checked = True
        Else
            RadioEltKokanInpt.Checked = True
        End If

        ' This reuses the same array and slot layout for the sheet-pile boxes, so the skip rule in
        ' the next loop stays identical to the pile loop.
        aCtlKui(0, 0, 0) = TxtYaitaAnsiji000
        aCtlKui(0, 1, 0) = TxtYaitaAnsiji010
        aCtlKui(0, 2, 0) = TxtYaitaAnsiji020
        aCtlKui(0, 1, 1) = TxtYaitaAnsiji011
        aCtlKui(0, 2, 1) = TxtYaitaAnsiji021
        aCtlKui(1, 0, 0) = TxtYaitaAnsiji100
        aCtlKui(1, 1, 0) = TxtYaitaAnsiji110
        aCtlKui(1, 2, 0) = TxtYaitaAnsiji120

        ' This is the same 12-triple walk as the pile loop, skipping the same 4 triples. It writes
        ' the 8 sheet-pile boxes that were just placed in the array.
        For iF1 = 0 To 1
            For iF2 = 0 To 2
                For iF3 = 0 To 1
                    If iF1 = 0 And iF2 = 0 And iF3 = 1 Then
                    ElseIf iF1 = 1 And iF3 = 1 Then
                    Else
                        aCtlKui(iF1, iF2, iF3).Text = Format(Yaita.Ansiji(iF1, iF2, iF3), "0.00")
                    End If
                Next
            Next
        Next
        ' ZaiUUU and ZaiKou each have two radios, while ZaiHat in between has three. A value above
        ' 1 selects RadioZaiHat2.
        If Yaita.ZaiUUU = 0 Then
            RadioZaiUUU0.Checked = True
        Else
            RadioZaiUUU1.Checked = True
        End If
        If Yaita.ZaiHat = 0 Then
            RadioZaiHat0.Checked = True
        ElseIf Yaita.ZaiHat = 1 Then
            RadioZaiHat1.Checked = True
        Else
            RadioZaiHat2.Checked = True
        End If
        If Yaita.ZaiKou = 0 Then
            RadioZaiKou0.Checked = True
        Else
            RadioZaiKou1.Checked = True
        End If
        ' The three allowable-stress values and the two single values below are shown with one
        ' decimal.
        TxtKyoyouOu0.Text = Format(Yaita.KyoyouOu(0), "0.0")
        TxtKyoyouOu1.Text = Format(Yaita.KyoyouOu(1), "0.0")
        TxtKyoyouOu2.Text = Format(Yaita.KyoyouOu(2), "0.0")
        TxtKouFukuOu.Text = Format(Yaita.KouFukuOu, "0.0")
        TxtYanguK.Text = Format(Yaita.YanguK, "0.0")

        ' SindoSw zero selects the direct-input radio. Any other value selects the radio for
        ' calculation from the natural period and the spectrum.
        If Jo.SindoSw = 0 Then
            Radio設計震度入力値.Checked = True
        Else
            Radio固有周期及び加速度応答スペクトルから算定.Checked = True
        End If
        ' Sindo slots 0, 1 and 2 go to the earth-pressure, inertia and hydrodynamic-pressure boxes
        ' in that order, each with two decimals.
        Txt震度土圧.Text = Format(Jo.Sindo(0), "0.00")
        Txt震度慣性力.Text = Format(Jo.Sindo(1), "0.00")
        Txt震度動水圧.Text = Format(Jo.Sindo(2), "0.00")

        ' SindoPtn and SindoTsSw below each choose one of two radios by zero/nonzero.
        If Jo.SindoPtn = 0 Then
            RadioSindoPtn0.Checked = True
        Else
            RadioSindoPtn1.Checked = True
        End If
        If Jo.SindoTsSw = 0 Then
            RadioButtonSindoTsSw0.Checked = True
        Else
            RadioButtonSindoTsSw1.Checked = True
        End If
        ' Both arrays are working slots for the six per-row controls on the pile tab and the
        ' support tab. Each group below rebinds the slots before its loop, except where a shorter
        ' group leaves older references in the upper slots.
        Dim aCtlC_2(5) As System.Windows.Forms.TextBox
        Dim cCmbC(5) As System.Windows.Forms.ComboBox


        ' The spacing is shown with three decimals.
        frmTab杭条件.TxtJyudanKankaku.Text = Format(Kui.JyudanKankaku, "0.000")
        ' Slot 0 gets no box for this group, so the loop below starts at 1. Starting it at 0 would
        ' use an empty slot.
        aCtlC_2(1) = frmTab杭条件.TxtJyudanKuiHon2
        aCtlC_2(2) = frmTab杭条件.TxtJyudanKuiHon3
        aCtlC_2(3) = frmTab杭条件.TxtJyudanKuiHon4
        aCtlC_2(4) = frmTab杭条件.TxtJyudanKuiHon5
        aCtlC_2(5) = frmTab杭条件.TxtJyudanKuiHon6

        ' Kui.JyudanKuiHon is read from index 1 to 5. Its index 0 has no box.
        For npp = 1 To 5
            aCtlC_2(npp).Text = Format(Kui.JyudanKuiHon(npp), "0.000")
        Next

        ' Combo slots 0 to 5 map to the combo names ending 1 to 6. Array index npp therefore feeds
        ' the combo numbered npp + 1.
        cCmbC(0) = frmTab杭条件.Cmb杭種本1
        cCmbC(1) = frmTab杭条件.Cmb杭種本2
        cCmbC(2) = frmTab杭条件.Cmb杭種本3
        cCmbC(3) = frmTab杭条件.Cmb杭種本4
        cCmbC(4) = frmTab杭条件.Cmb杭種本5
        cCmbC(5) = frmTab杭条件.Cmb杭種本6

        For npp = 0 To 5
            ' Every combo assignment in this block has the same range rule. The item lists must be
            ' loaded before SetValue runs.
            cCmbC(npp).SelectedIndex = Kui.KuiPtn1(npp)
        Next
        ' The joint-type combos reuse the same six slots and overwrite all six before the next
        ' loop.
        cCmbC(0) = frmTab杭条件.Cmb杭種継1
        cCmbC(1) = frmTab杭条件.Cmb杭種継2
        cCmbC(2) = frmTab杭条件.Cmb杭種継3
        cCmbC(3) = frmTab杭条件.Cmb杭種継4
        cCmbC(4) = frmTab杭条件.Cmb杭種継5
        cCmbC(5) = frmTab杭条件.Cmb杭種継6
        For npp = 0 To 5
            cCmbC(npp).SelectedIndex = Kui.KuiPtn2(npp)
        Next

        ' All six text slots are rebound here, including slot 0, which the previous text group
        ' left empty.
        aCtlC_2(0) = frmTab杭条件.Txt杭間隔1
        aCtlC_2(1) = frmTab杭条件.Txt杭間隔2
        aCtlC_2(2) = frmTab杭条件.Txt杭間隔3
        aCtlC_2(3) = frmTab杭条件.Txt杭間隔4
        aCtlC_2(4) = frmTab杭条件.Txt杭間隔5
        aCtlC_2(5) = frmTab杭条件.Txt杭間隔6
        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.KuiKankaku(npp), "0.000")
        Next

        ' Each of the next groups (length, angle and the rest) follows the same pattern: rebind
        ' six boxes, then write array slots 0 to 5 with the stated format.
        aCtlC_2(0) = frmTab杭条件.Txt杭長1
        aCtlC_2(1) = frmTab杭条件.Txt杭長2
        aCtlC_2(2) = frmTab杭条件.Txt杭長3
        aCtlC_2(3) = frmTab杭条件.Txt杭長4
        aCtlC_2(4) = frmTab杭条件.Txt杭長5
        aCtlC_2(5) = frmTab杭条件.Txt杭長6
        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.KuiChou(npp), "0.000")
        Next

        aCtlC_2(0) = frmTab杭条件.Txt傾斜角1
        aCtlC_2(1) = frmTab杭条件.Txt傾斜角2
        aCtlC_2(2) = frmTab杭条件.Txt傾斜角3
        aCtlC_2(3) = frmTab杭条件.Txt傾斜角4
        aCtlC_2(4) = frmTab杭条件.Txt傾斜角5
        aCtlC_2(5) = frmTab杭条件.Txt傾斜角6
        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.Keisyakaku(npp), "0.000")
        Next

        ' The outer-diameter catalog index written here is read again by both thickness loops
        ' below to decide whether to force index 0.
        cCmbC(0) = frmTab杭条件.Cmb外径1
        cCmbC(1) = frmTab杭条件.Cmb外径2
        cCmbC(2) = frmTab杭条件.Cmb外径3
        cCmbC(3) = frmTab杭条件.Cmb外径4
        cCmbC(4) = frmTab杭条件.Cmb外径5
        cCmbC(5) = frmTab杭条件.Cmb外径6
        For npp = 0 To 5
            ' As with the other combos, a K_CatalogIndex entry outside the combo's item range
            ' throws here.
            cCmbC(npp).SelectedIndex = Kui.K_CatalogIndex(npp)
        Next

        ' These are the main-body thickness combos, one for each row.
        cCmbC(0) = frmTab杭条件.Cmb杭厚本1
        cCmbC(1) = frmTab杭条件.Cmb杭厚本2
        cCmbC(2) = frmTab杭条件.Cmb杭厚本3
        cCmbC(3) = frmTab杭条件.Cmb杭厚本4
        cCmbC(4) = frmTab杭条件.Cmb杭厚本5
        cCmbC(5) = frmTab杭条件.Cmb杭厚本6

        ' Rows whose catalog index is 0 always show thickness index 0, whatever K_Atusa1Index
        ' holds.
        For npp = 0 To 5
            If Kui.K_CatalogIndex(npp) = 0 Then
                cCmbC(npp).SelectedIndex = 0
            Else

                cCmbC(npp).SelectedIndex = Kui.K_Atusa1Index(npp)

            End If
        Next

        ' These are the joint thickness combos, which use the same catalog-index test as the
        ' main-body ones.
        cCmbC(0) = frmTab杭条件.Cmb杭厚継1
        cCmbC(1) = frmTab杭条件.Cmb杭厚継2
        cCmbC(2) = frmTab杭条件.Cmb杭厚継3
        cCmbC(3) = frmTab杭条件.Cmb杭厚継4
        cCmbC(4) = frmTab杭条件.Cmb杭厚継5
        cCmbC(5) = frmTab杭条件.Cmb杭厚継6

        ' Same rule for the joint thickness. A catalog index of 0 forces index 0 here.
        For npp = 0 To 5
            If Kui.K_CatalogIndex(npp) = 0 Then
                cCmbC(npp).SelectedIndex = 0
            Else
                cCmbC(npp).SelectedIndex = Kui.K_Atusa2Index(npp)
            End If
        Next

        ' These direct-input boxes are written for every row, whatever the catalog index.
        aCtlC_2(0) = frmTab杭条件.Txt外径直接1
        aCtlC_2(1) = frmTab杭条件.Txt外径直接2
        aCtlC_2(2) = frmTab杭条件.Txt外径直接3
        aCtlC_2(3) = frmTab杭条件.Txt外径直接4
        aCtlC_2(4) = frmTab杭条件.Txt外径直接5
        aCtlC_2(5) = frmTab杭条件.Txt外径直接6
        For npp = 0 To 5
            ' The box shows the stored value times 1000, so a stored 0.8128 appears as 812.8. Code
            ' that reads this box back has to use the same factor.
            aCtlC_2(npp).Text = Format(Kui.K_GaikeiInput(npp) * 1000, "0.0")
        Next

        aCtlC_2(0) = frmTab杭条件.Txt杭厚直接本1
        aCtlC_2(1) = frmTab杭条件.Txt杭厚直接本2
        aCtlC_2(2) = frmTab杭条件.Txt杭厚直接本3
        aCtlC_2(3) = frmTab杭条件.Txt杭厚直接本4
        aCtlC_2(4) = frmTab杭条件.Txt杭厚直接本5
        aCtlC_2(5) = frmTab杭条件.Txt杭厚直接本6
        For npp = 0 To 5
            ' The thickness uses the same ×1000 scaling as the diameter, so a stored 0.012 shows
            ' as 12.0.
            aCtlC_2(npp).Text = Format(Kui.K_Atusa1Input(npp) * 1000, "0.0")
        Next

        aCtlC_2(0) = frmTab杭条件.Txt杭厚直接継1
        aCtlC_2(1) = frmTab杭条件.Txt杭厚直接継2
        aCtlC_2(2) = frmTab杭条件.Txt杭厚直接継3
        aCtlC_2(3) = frmTab杭条件.Txt杭厚直接継4
        aCtlC_2(4) = frmTab杭条件.Txt杭厚直接継5
        aCtlC_2(5) = frmTab杭条件.Txt杭厚直接継6
        For npp = 0 To 5
            ' The joint thickness is scaled the same way.
            aCtlC_2(npp).Text = Format(Kui.K_Atusa2Input(npp) * 1000, "0.0")
        Next

        ' The series combos take H_CatalogIndex directly, with no zero test like the pipe
        ' thickness combos have.
        cCmbC(0) = frmTab杭条件.Cmb系列1  'H鋼規格等
        cCmbC(1) = frmTab杭条件.Cmb系列2
        cCmbC(2) = frmTab杭条件.Cmb系列3
        cCmbC(3) = frmTab杭条件.Cmb系列4
        cCmbC(4) = frmTab杭条件.Cmb系列5
        cCmbC(5) = frmTab杭条件.Cmb系列6

        For npp = 0 To 5
            cCmbC(npp).SelectedIndex = Kui.H_CatalogIndex(npp)


        Next

        ' The H-section sizes are scaled by 1000 in the same way as the pipe diameter and
        ' thickness above.
        aCtlC_2(0) = frmTab杭条件.TxtH鋼高さ1
        ' Worked example: a stored H_Takasa of 0.4 becomes 400 and is shown as 400.0.
        aCtlC_2(1) = frmTab杭条件.TxtH鋼高さ2
        aCtlC_2(2) = frmTab杭条件.TxtH鋼高さ3
        aCtlC_2(3) = frmTab杭条件.TxtH鋼高さ4
        aCtlC_2(4) = frmTab杭条件.TxtH鋼高さ5
        aCtlC_2(5) = frmTab杭条件.TxtH鋼高さ6

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.H_Takasa(npp) * 1000, "0.0")
        Next

        aCtlC_2(0) = frmTab杭条件.TxtH鋼幅1
        aCtlC_2(1) = frmTab杭条件.TxtH鋼幅2
        aCtlC_2(2) = frmTab杭条件.TxtH鋼幅3
        aCtlC_2(3) = frmTab杭条件.TxtH鋼幅4
        aCtlC_2(4) = frmTab杭条件.TxtH鋼幅5
        aCtlC_2(5) = frmTab杭条件.TxtH鋼幅6

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.H_Haba(npp) * 1000, "0.0")
        Next

        aCtlC_2(0) = frmTab杭条件.TxtH鋼ウェブ1
        aCtlC_2(1) = frmTab杭条件.TxtH鋼ウェブ2
        aCtlC_2(2) = frmTab杭条件.TxtH鋼ウェブ3
        aCtlC_2(3) = frmTab杭条件.TxtH鋼ウェブ4
        aCtlC_2(4) = frmTab杭条件.TxtH鋼ウェブ5
        aCtlC_2(5) = frmTab杭条件.TxtH鋼ウェブ6

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.H_Web(npp) * 1000, "0.0")
        Next

        aCtlC_2(0) = frmTab杭条件.TxtH鋼フランジ1
        aCtlC_2(1) = frmTab杭条件.TxtH鋼フランジ2
        aCtlC_2(2) = frmTab杭条件.TxtH鋼フランジ3
        aCtlC_2(3) = frmTab杭条件.TxtH鋼フランジ4
        aCtlC_2(4) = frmTab杭条件.TxtH鋼フランジ5
        aCtlC_2(5) = frmTab杭条件.TxtH鋼フランジ6

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.H_Flange(npp) * 1000, "0.0")
        Next


        ' The orientation combos take H_Houkou directly as an index, so its values must be valid
        ' positions in these lists.
        cCmbC(0) = frmTab杭条件.CmbH鋼設置方向1
        cCmbC(1) = frmTab杭条件.CmbH鋼設置方向2
        cCmbC(2) = frmTab杭条件.CmbH鋼設置方向3
        cCmbC(3) = frmTab杭条件.CmbH鋼設置方向4
        cCmbC(4) = frmTab杭条件.CmbH鋼設置方向5
        cCmbC(5) = frmTab杭条件.CmbH鋼設置方向6

        For npp = 0 To 5
            ' Each orientation index must stay within the item count of its combo.
            cCmbC(npp).SelectedIndex = Kui.H_Houkou(npp)
        Next

        ' The joint positions are shown with three decimals.
        aCtlC_2(0) = frmTab杭条件.Txt継手位置1
        aCtlC_2(1) = frmTab杭条件.Txt継手位置2
        aCtlC_2(2) = frmTab杭条件.Txt継手位置3
        aCtlC_2(3) = frmTab杭条件.Txt継手位置4
        aCtlC_2(4) = frmTab杭条件.Txt継手位置5
        aCtlC_2(5) = frmTab杭条件.Txt継手位置6

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.Tugiteiti(npp), "0.000")
        Next

        ' The stress-reduction rates are shown with one decimal.
        aCtlC_2(0) = frmTab杭条件.Txt継手位置応力低減率1
        aCtlC_2(1) = frmTab杭条件.Txt継手位置応力低減率2
        aCtlC_2(2) = frmTab杭条件.Txt継手位置応力低減率3
        aCtlC_2(3) = frmTab杭条件.Txt継手位置応力低減率4
        aCtlC_2(4) = frmTab杭条件.Txt継手位置応力低減率5
        aCtlC_2(5) = frmTab杭条件.Txt継手位置応力低減率6

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.TugiteTeigen(npp), "0.0")
        Next

        ' The Young's modulus values are shown with one decimal.
        aCtlC_2(0) = frmTab杭条件.Txt杭のヤング係数1
        aCtlC_2(1) = frmTab杭条件.Txt杭のヤング係数2
        aCtlC_2(2) = frmTab杭条件.Txt杭のヤング係数3
        aCtlC_2(3) = frmTab杭条件.Txt杭のヤング係数4
        aCtlC_2(4) = frmTab杭条件.Txt杭のヤング係数5
        aCtlC_2(5) = frmTab杭条件.Txt杭のヤング係数6

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.YoungKui(npp), "0.0")
        Next

        ' These six unit-weight bindings stay in slots 3 to 5 through the next two three-slot
        ' groups.
        aCtlC_2(0) = frmTab杭条件.Txt杭の単重1
        aCtlC_2(1) = frmTab杭条件.Txt杭の単重2
        aCtlC_2(2) = frmTab杭条件.Txt杭の単重3
        aCtlC_2(3) = frmTab杭条件.Txt杭の単重4
        aCtlC_2(4) = frmTab杭条件.Txt杭の単重5
        aCtlC_2(5) = frmTab杭条件.Txt杭の単重6

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.TanjuKui(npp), "0.000")
        Next

        ' Button15 is enabled only while the input switch is on.
        If KuiSyogen_InputSw = 0 Then
            frmTab杭条件.ChkKuiSyogen_InputSw.Checked = False
            frmTab杭条件.Button15.Enabled = False
        Else
            frmTab杭条件.ChkKuiSyogen_InputSw.Checked = True
            frmTab杭条件.Button15.Enabled = True
        End If

        ' The years are shown with the "0" format, which rounds them to whole numbers.
        frmTab杭条件.txtTaiyoNen.Text = Format(Kui.TaiyoNen, "0")
        frmTab杭条件.txtDenboNen.Text = Format(Kui.DenboNen, "0")
        ' DenboRitu keeps two decimals, so 0.5 appears as 0.50.
        frmTab杭条件.txtDenboRitu.Text = Format(Kui.DenboRitu, "0.00")


        ' This six-slot grid array is filled first with the corrosion grids and later rebound to
        ' the section-force grids.
        Dim aGDfusyoku(5) As AEC_GRID
        aGDfusyoku(0) = frmTab杭条件.AeC_GRID腐食1
        aGDfusyoku(1) = frmTab杭条件.AeC_GRID腐食2
        aGDfusyoku(2) = frmTab杭条件.AeC_GRID腐食3
        aGDfusyoku(3) = frmTab杭条件.AeC_GRID腐食4
        aGDfusyoku(4) = frmTab杭条件.AeC_GRID腐食5
        aGDfusyoku(5) = frmTab杭条件.AeC_GRID腐食6

        ' The loop passes each grid together with its own row index, so grid n shows the corrosion
        ' data of row n.
        For npp = 0 To 5
            ' Each corrosion grid receives its own row index, 0 to 5.
            Set_Grid_腐食(aGDfusyoku(npp), npp)
        Next

        ' The soil grid shows the column and state currently selected by the two OldRadio values.
        Set_Grid_土質(frmTab杭条件.AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No)

        ' KcPtn and KsPtn below each choose between two radios by zero/nonzero.
        If Kui.KcPtn = 0 Then
            frmTab杭条件.RadioKcPtn0.Checked = True
        Else
            frmTab杭条件.RadioKcPtn1.Checked = True
        End If

        ' Both KcInput values are shown with one decimal.
        frmTab杭条件.txtKcInput0.Text = Format(Kui.KcInput(0), "0.0")
        frmTab杭条件.txtKcInput1.Text = Format(Kui.KcInput(1), "0.0")

        If Kui.KsPtn = 0 Then
            frmTab杭条件.RadioKsPtn0.Checked = True
        Else
            frmTab杭条件.RadioKsPtn1.Checked = True
        End If

        frmTab杭条件.txtKsInput0.Text = Format(Kui.KsInput(0), "0.0")
        ' KsInput(1) uses two decimals while KsInput(0) uses one, so the two boxes differ in
        ' precision.
        frmTab杭条件.txtKsInput1.Text = Format(Kui.KsInput(1), "0.00")

        ' Only slots 0-2 are reassigned here. Slots 3-5 still point at the unit-weight boxes, so
        ' widening this loop past 2 would overwrite them.
        aCtlC_2(0) = frmTab杭条件.txtAlfa40
        aCtlC_2(1) = frmTab杭条件.txtAlfa41
        aCtlC_2(2) = frmTab杭条件.txtAlfa42
        For npp = 0 To 2
            aCtlC_2(npp).Text = Format(Kui.AlfaofKh4(npp), "0.0")
        Next
        ' The next three slots are rebound again for the fifth set of factors, and slots 3 to 5
        ' are still untouched.
        aCtlC_2(0) = frmTab杭条件.txtAlfa50
        aCtlC_2(1) = frmTab杭条件.txtAlfa51
        aCtlC_2(2) = frmTab杭条件.txtAlfa52
        For npp = 0 To 2
            aCtlC_2(npp).Text = Format(Kui.AlfaofKh5(npp), "0.0")
        Next
        ' XofKh6 is a single value shown with one decimal.
        frmTab杭条件.TxtX.Text = Format(Kui.XofKh6, "0.0")
        ' ZakutuPtn zero selects RadioZakutuPtn0, and any other value selects RadioZakutuPtn1.
        If Kui.ZakutuPtn = 0 Then
            frmTab杭条件.RadioZakutuPtn0.Checked = True
        Else
            frmTab杭条件.RadioZakutuPtn1.Checked = True
        End If
        ' NeireX slot 0 goes to the first box and slot 1 to the joint box, each with two decimals.
        frmTab杭条件.TxtNeireX_Neire.Text = Format(Kui.NeireX(0), "0.00")
        frmTab杭条件.TxtNeireX_Tugite.Text = Format(Kui.NeireX(1), "0.00")

        ' OuryokuPtn and NeirePtn each use a two-radio zero/nonzero split.
        If Kui.OuryokuPtn = 0 Then
            frmTab杭条件.RadioOuryokuPtn0.Checked = True
        Else
            frmTab杭条件.RadioOuryokuPtn1.Checked = True
        End If
        If Kui.NeirePtn = 0 Then
            frmTab杭条件.RadioNeirePtn0.Checked = True
        Else
            frmTab杭条件.RadioNeirePtn1.Checked = True
        End If
        ' ATypeInput has three radios, and any value from 2 up selects RadioAType2.
        If Kui.ATypeInput = 0 Then
            frmTab杭条件.RadioAType0.Checked = True
        ElseIf Kui.ATypeInput = 1 Then
            frmTab杭条件.RadioAType1.Checked = True
        Else
            frmTab杭条件.RadioAType2.Checked = True
        End If

        ' QPitch is shown with one decimal.
        frmTab杭条件.TxtQPitch.Text = Format(Kui.QPitch, "0.0")

        ' TugiMmax2Sw uses the same two-radio split.
        If Kui.TugiMmax2Sw = 0 Then
            frmTab杭条件.RadioTugiMmax2Sw0.Checked = True
        Else
            frmTab杭条件.RadioTugiMmax2Sw1.Checked = True
        End If
        ' All six slots are overwritten, so no corrosion grid is still referenced once this group
        ' is bound.
        aGDfusyoku(0) = frmTab杭条件.AeC_GRID断面力算出位置1
        aGDfusyoku(1) = frmTab杭条件.AeC_GRID断面力算出位置2
        aGDfusyoku(2) = frmTab杭条件.AeC_GRID断面力算出位置3
        aGDfusyoku(3) = frmTab杭条件.AeC_GRID断面力算出位置4
        aGDfusyoku(4) = frmTab杭条件.AeC_GRID断面力算出位置5
        aGDfusyoku(5) = frmTab杭条件.AeC_GRID断面力算出位置6
        For npp = 0 To 5
            ' Each section-force grid receives its own row index, 0 to 5, in the same way as the
            ' corrosion grids.
            Set_Grid_断面力算出位置(aGDfusyoku(npp), npp)
        Next

        ' Only slots 0 to 3 are bound for this group, so the loop stops at 3.
        cChk(0) = frmTab杭条件.Chk杭頭部検討内容安全0
        cChk(1) = frmTab杭条件.Chk杭頭部検討内容安全1
        cChk(2) = frmTab杭条件.Chk杭頭部検討内容安全2
        cChk(3) = frmTab杭条件.Chk杭頭部検討内容安全3
        ' Each pile-head check in this set is checked whenever its switch is nonzero.
        For npp = 0 To 3
            If Kui.KT_KentoSw安全(npp) = 0 Then
                cChk(npp).Checked = False
            Else
                cChk(npp).Checked = True
            End If
        Next
        ' The same four slots are rebound for the partial-factor set, and slot 4 is still Nothing
        ' here.
        cChk(0) = frmTab杭条件.Chk杭頭部検討内容部分0
        cChk(1) = frmTab杭条件.Chk杭頭部検討内容部分1
        cChk(2) = frmTab杭条件.Chk杭頭部検討内容部分2
        cChk(3) = frmTab杭条件.Chk杭頭部検討内容部分3
        For npp = 0 To 3
            If Kui.KT_KentoSw部分(npp) = 0 Then
                cChk(npp).Checked = False
            Else
                cChk(npp).Checked = True
            End If
        Next
        ' KT_AB zero selects method A, and any other value selects method B.
        If Kui.KT_AB = 0 Then
            frmTab杭条件.Radio杭頭部方法A.Checked = True
        Else
            frmTab杭条件.Radio杭頭部方法B.Checked = True
        End If

        ' This group fills four slots, 0 to 3.
        aCtlC_2(0) = frmTab杭条件.Txt杭頭部部材係数0
        aCtlC_2(1) = frmTab杭条件.Txt杭頭部部材係数1
        aCtlC_2(2) = frmTab杭条件.Txt杭頭部部材係数2
        aCtlC_2(3) = frmTab杭条件.Txt杭頭部部材係数3
        For npp = 0 To 3
            aCtlC_2(npp).Text = Format(Kui.KT_Gb(npp), "0.00")
        Next

        ' Slot 3 still holds the member-factor box from the group above, and the loop stops at 2
        ' so it is left alone.
        aCtlC_2(0) = frmTab杭条件.Txt杭頭部構造物係数0
        aCtlC_2(1) = frmTab杭条件.Txt杭頭部構造物係数1
        aCtlC_2(2) = frmTab杭条件.Txt杭頭部構造物係数2
        For npp = 0 To 2
            aCtlC_2(npp).Text = Format(Kui.KT_Gi(npp), "0.00")
        Next

        ' The concrete material factor is a single value with two decimals.
        frmTab杭条件.Txt杭頭部材料系数コンクリート.Text = Format(Kui.KT_Gm, "0.00")
        ' The pile-head grid is filled after the pile-head switches and factors above.
        Set_Grid_杭頭部(frmTab杭条件.AeC_GRID杭頭部)
        ' The sheet-pile length and spacing are shown with three decimals.
        frmTab矢板条件.TxtYaitaChou.Text = Format(Yaita.YaitaChou, "0.000")
        frmTab矢板条件.Txt杭間隔Y.Text = Format(Yaita.Umitankyori, "0.000")
        ' SIndex must be a valid position in the sheet-pile combo list, or the assignment throws.
        frmTab矢板条件.Cmb鋼矢板.SelectedIndex = Yaita.SIndex
        ' The name and the effective digit count are assigned without Format, so they rely on
        ' implicit conversion to String.
        frmTab矢板条件.TxtKxx_nm.Text = Yaita.Kxx.nm(0)
        ' ysw is used as a combo index and has the same range rule.
        frmTab矢板条件.CmbKxx_dsw.SelectedIndex = Yaita.Kxx.ysw(0)
        ' W, II and ZZ are shown with no decimals, and m_A with one.
        frmTab矢板条件.TxtKxx_W.Text = Format(Yaita.Kxx.W(0), "0")
        frmTab矢板条件.TxtKxx_m_A.Text = Format(Yaita.Kxx.m_A(0), "0.0")
        frmTab矢板条件.TxtKxx_II.Text = Format(Yaita.Kxx.II(0), "0")
        frmTab矢板条件.TxtKxx_ZZ.Text = Format(Yaita.Kxx.ZZ(0), "0")
        ' The direct-input diameter and thickness are written unscaled with one decimal, unlike
        ' the ×1000 pile boxes.
        frmTab矢板条件.TxtY_GaikeiInput.Text = Format(Yaita.Y_GaikeiInput, "0.0")
        frmTab矢板条件.TxtY_AtusaInput.Text = Format(Yaita.Y_AtusaInput, "0.0")
        ' Y_TugiteInput is a combo index and has the same range rule as the other combos.
        frmTab矢板条件.CmbY_TugiteInput.SelectedIndex = Yaita.Y_TugiteInput
        frmTab矢板条件.TxtY_TugiteYukoInput.Text = Format(Yaita.Y_TugiteYukoInput, "0.0")
        frmTab矢板条件.TxtY_AA_Input.Text = Format(Yaita.Y_AA_Input, "0.0")
        frmTab矢板条件.TxtY_II_Input.Text = Format(Yaita.Y_II_Input, "0")
        frmTab矢板条件.TxtY_ZZ_Input.Text = Format(Yaita.Y_ZZ_Input, "0")
        ' K_FusyokuSw and K_MaruSw each choose between two radios by zero/nonzero.
        If Yaita.K_FusyokuSw = 0 Then
            frmTab矢板条件.RadioK_FusyokuSw0.Checked = True
        Else
            frmTab矢板条件.RadioK_FusyokuSw1.Checked = True
        End If
        frmTab矢板条件.TextK_YukoKetaN.Text = Yaita.K_YukoKetaN
        If Yaita.K_MaruSw = 0 Then
            frmTab矢板条件.RadioK_MaruSw0.Checked = True
        Else
            frmTab矢板条件.RadioK_MaruSw1.Checked = True
        End If
        '2017/1/18追加 FROM-----
        If KPSw = 0 Then
            ' The check box and both edit buttons move together. The buttons are usable only while
            ' manual editing is on.
            frmTab壁体構成.Chk検討点手動編集.Checked = False
            frmTab壁体構成.Btn検討点編集海.Enabled = False
            frmTab壁体構成.Btn検討点編集陸.Enabled = False
        Else
            ' The check box and both edit buttons are enabled together when KPSw is nonzero.
            frmTab壁体構成.Chk検討点手動編集.Checked = True
            frmTab壁体構成.Btn検討点編集海.Enabled = True
            frmTab壁体構成.Btn検討点編集陸.Enabled = True
        End If
        '2017/1/18追加 TO-------
        If Ha(OldRadio共通検討No).Siki = 0 Then
            ' Every wave value in this block comes from the single Ha element picked by
            ' OldRadio共通検討No. The concentrated and distributed loads further down use the same
            ' index, so together they show one case at a time.
            frmTab外力諸元.Radio波圧重複波.Checked = True
        ElseIf Ha(OldRadio共通検討No).Siki = 1 Then
            frmTab外力諸元.Radio波圧砕波.Checked = True
        ElseIf Ha(OldRadio共通検討No).Siki = 2 Then
            ' Only Siki 2 and 8 change which of H0D and Hmax is visible. Every other formula
            ' leaves their visibility as it was.
            frmTab外力諸元.Radio波圧合田式港湾.Checked = True
            frmTab外力諸元.LblH0D.Visible = False
            frmTab外力諸元.txtH0D.Visible = False
            frmTab外力諸元.LblHmax.Visible = True
            frmTab外力諸元.txtHmax.Visible = True
        ElseIf Ha(OldRadio共通検討No).Siki = 3 Then
            frmTab外力諸元.Radio津波谷本式.Checked = True
        ElseIf Ha(OldRadio共通検討No).Siki = 4 Then
            frmTab外力諸元.Radio津波修正谷本式.Checked = True
        ElseIf Ha(OldRadio共通検討No).Siki = 5 Then
            frmTab外力諸元.Radio津波静水圧差による算定式.Checked = True
        ElseIf Ha(OldRadio共通検討No).Siki = 6 Then
            frmTab外力諸元.Radio水工研提案式.Checked = True
        ElseIf Ha(OldRadio共通検討No).Siki = 7 Then
            frmTab外力諸元.Radio谷本式消波ブロック被覆堤.Checked = True
        ElseIf Ha(OldRadio共通検討No).Siki = 8 Then
            frmTab外力諸元.Radio波圧合田式漁港.Checked = True
            frmTab外力諸元.LblH0D.Visible = True
            frmTab外力諸元.txtH0D.Visible = True
            frmTab外力諸元.LblHmax.Visible = False
            frmTab外力諸元.txtHmax.Visible = False
        ElseIf Ha(OldRadio共通検討No).Siki = 9 Then
            frmTab外力諸元.Radioフルード数による算定法.Checked = True
        ElseIf Ha(OldRadio共通検討No).Siki = 10 Then
            ' A Siki above 10 leaves all formula radios unchanged.
            frmTab外力諸元.Radio津波遡上水深による算定法.Checked = True
        End If
        ' The wave height is written whichever formula radio was selected above.
        frmTab外力諸元.TxtHD.Text = Format(Ha(OldRadio共通検討No).H, "0.000")
        ' The limit box is disabled when its switch is off, but its stored value is still written
        ' just below.
        If HanniHa.JogenSw = 0 Then
            frmTab外力諸元.RadioHanniHa_JogenSw0.Checked = True
            ' Each range limit box below is disabled while its switch is 0 but still gets its
            ' stored value.
            frmTab外力諸元.TextBox89.Enabled = False
        Else
            frmTab外力諸元.RadioHanniHa_JogenSw1.Checked = True
            frmTab外力諸元.TextBox89.Enabled = True
        End If
        ' The stored limit is written after the box's Enabled state is set.
        frmTab外力諸元.TextBox89.Text = Format(HanniHa.JogenHM, "0.000")
        If HanniHa.KagenSw = 0 Then
            frmTab外力諸元.RadioHanniDo_KagenSw0.Checked = True
            frmTab外力諸元.TextBox4.Enabled = False
        Else
            frmTab外力諸元.RadioHanniDo_KagenSw1.Checked = True
            frmTab外力諸元.TextBox4.Enabled = True
        End If
        frmTab外力諸元.TextBox4.Text = Format(HanniHa.KagenHM, "0.000")

        ' The wave parameters are written whichever formula is active, each with three decimals.
        frmTab外力諸元.TextBox69.Text = Format(Ha(OldRadio共通検討No).SH, "0.000")
        frmTab外力諸元.TxtL.Text = Format(Ha(OldRadio共通検討No).L, "0.000")
        frmTab外力諸元.txtβ1.Text = Format(Ha(OldRadio共通検討No).β1, "0.000")
        frmTab外力諸元.txtRmd0.Text = Format(Ha(OldRadio共通検討No).Rmd0, "0.000")
        frmTab外力諸元.TextBox15.Text = Format(Ha(OldRadio共通検討No).HDash, "0.000")
        frmTab外力諸元.Txtβ2.Text = Format(Ha(OldRadio共通検討No).β2, "0.000")
        frmTab外力諸元.TextBox84.Text = Format(Ha(OldRadio共通検討No).D, "0.000")
        frmTab外力諸元.TextBox83.Text = Format(Ha(OldRadio共通検討No).Hb, "0.000")

        ' RmdSw values 1 and 2 enable the same boxes. Only 0 switches the input over to the three
        ' Rmd boxes.
        If Ha(OldRadio共通検討No).RmdSw = 0 Then
            frmTab外力諸元.RadioRmdSw0.Checked = True
            frmTab外力諸元.txtRmd1.Enabled = True
            frmTab外力諸元.txtRmd2.Enabled = True
            frmTab外力諸元.txtRmd3.Enabled = True
            ' Visibility of H0D and Hmax comes from Siki above, while their Enabled state comes
            ' from RmdSw here. A box can therefore be enabled yet hidden.
            frmTab外力諸元.txtH0D.Enabled = False
            frmTab外力諸元.txtHmax.Enabled = False
        ElseIf Ha(OldRadio共通検討No).RmdSw = 1 Then
            frmTab外力諸元.RadioRmdSw1.Checked = True
            frmTab外力諸元.txtRmd1.Enabled = False
            frmTab外力諸元.txtRmd2.Enabled = False
            frmTab外力諸元.txtRmd3.Enabled = False
            frmTab外力諸元.txtH0D.Enabled = True
            frmTab外力諸元.txtHmax.Enabled = True
        Else
            frmTab外力諸元.RadioRmdSw2.Checked = True
            frmTab外力諸元.txtRmd1.Enabled = False
            frmTab外力諸元.txtRmd2.Enabled = False
            frmTab外力諸元.txtRmd3.Enabled = False
            frmTab外力諸元.txtH0D.Enabled = True
            frmTab外力諸元.txtHmax.Enabled = True
        End If
        ' All three Rmd values and both heights are written whichever of those boxes RmdSw
        ' enabled.
        frmTab外力諸元.txtRmd1.Text = Format(Ha(OldRadio共通検討No).Rmd1, "0.000")
        frmTab外力諸元.txtRmd2.Text = Format(Ha(OldRadio共通検討No).Rmd2, "0.000")
        frmTab外力諸元.txtRmd3.Text = Format(Ha(OldRadio共通検討No).Rmd3, "0.000")
        frmTab外力諸元.txtH0D.Text = Format(Ha(OldRadio共通検討No).H0D, "0.000")
        frmTab外力諸元.txtHmax.Text = Format(Ha(OldRadio共通検討No).Hmax, "0.000")

        If Ha(OldRadio共通検討No).SSaihaSw = 0 Then
            frmTab外力諸元.chk衝撃砕波.Checked = False
            ' The group box is disabled while the switch is 0. The values inside it are still
            ' written just below.
            frmTab外力諸元.Group衝撃砕波.Enabled = False
        Else
            frmTab外力諸元.chk衝撃砕波.Checked = True
            frmTab外力諸元.Group衝撃砕波.Enabled = True
        End If
        ' The following values use three decimals, and the α and λ factors after them use two.
        frmTab外力諸元.TextBox87.Text = Format(Ha(OldRadio共通検討No).BM, "0.000")
        frmTab外力諸元.TextBox85.Text = Format(Ha(OldRadio共通検討No).S_Sh, "0.000")
        frmTab外力諸元.TxtL衝撃砕波.Text = Format(Ha(OldRadio共通検討No).S_L, "0.000")
        frmTab外力諸元.Txtai.Text = Format(Ha(OldRadio共通検討No).Ai, "0.000")
        frmTab外力諸元.TxtIitaB.Text = Format(Ha(OldRadio共通検討No).IitaB, "0.000")
        frmTab外力諸元.TxtAlfaF.Text = Format(Ha(OldRadio共通検討No).AlfaF, "0.00")
        frmTab外力諸元.TxtAlfaR.Text = Format(Ha(OldRadio共通検討No).AlfaR, "0.00")
        frmTab外力諸元.TxtAlfaI.Text = Format(Ha(OldRadio共通検討No).AlfaI, "0.00")
        frmTab外力諸元.TxtAlfaIB.Text = Format(Ha(OldRadio共通検討No).AlfaIB, "0.00")
        frmTab外力諸元.TxtAlfa波圧.Text = Format(Ha(OldRadio共通検討No).Alfa波圧, "0.00")
        frmTab外力諸元.Txtλ消波工.Text = Format(Ha(OldRadio共通検討No).λ消波工, "0.00")

        ' FrSw 0 enables only TxtUUU, 1 enables only TxtFrInp, and any other value disables both.
        If Ha(OldRadio共通検討No).FrSw = 0 Then
            frmTab外力諸元.RadioFrSw0.Checked = True
            frmTab外力諸元.TxtUUU.Enabled = True
            frmTab外力諸元.TxtFrInp.Enabled = False

        ElseIf Ha(OldRadio共通検討No).FrSw = 1 Then
            frmTab外力諸元.RadioFrSw1.Checked = True

            frmTab外力諸元.TxtUUU.Enabled = False
            frmTab外力諸元.TxtFrInp.Enabled = True

        Else
            ' Both input boxes are disabled for any FrSw value other than 0 or 1.
            frmTab外力諸元.RadioFrSw2.Checked = True
            frmTab外力諸元.TxtUUU.Enabled = False
            frmTab外力諸元.TxtFrInp.Enabled = False

        End If
        ' Both values are written even while their boxes are disabled.
        frmTab外力諸元.TxtUUU.Text = Format(Ha(OldRadio共通検討No).UUU, "0.000")
        frmTab外力諸元.TxtFrInp.Text = Format(Ha(OldRadio共通検討No).FrInp, "0.000")
        frmTab外力諸元.TxtFr地盤高.Text = Format(Ha(OldRadio共通検討No).Fr地盤高, "0.000")

        ' The α factor shows two decimals and the ground height three.
        frmTab外力諸元.Txt津波式GAlfa.Text = Format(Ha(OldRadio共通検討No).津波式GAlFa, "0.00")
        frmTab外力諸元.Txt津波式G地盤高.Text = Format(Ha(OldRadio共通検討No).津波式G地盤高, "0.000")

        ' There is no Else here. A TeigenSw other than 0 or 1 leaves the radios and the box state
        ' unchanged.
        If Yo.TeigenSw = 0 Then
            frmTab外力諸元.RadioYoTeigenOff.Checked = True
            frmTab外力諸元.TxtYoTeigenN.Enabled = False
        ElseIf Yo.TeigenSw = 1 Then
            frmTab外力諸元.RadioYoTeigenOn.Checked = True
            frmTab外力諸元.TxtYoTeigenN.Enabled = True
        End If
        ' The reduction count is written even when the radios were left unchanged.
        frmTab外力諸元.TxtYoTeigenN.Text = Format(Yo.TeigenN, "0.0")

        ' Both toe-point edit buttons are enabled only while Rendo is nonzero.
        If Yo.Rendo = 0 Then
            frmTab外力諸元.Radio連動0.Checked = True
            frmTab外力諸元.Btn前趾点編集.Enabled = False
            frmTab外力諸元.Btn後趾点編集.Enabled = False
        Else
            frmTab外力諸元.Radio連動1.Checked = True
            frmTab外力諸元.Btn前趾点編集.Enabled = True
            frmTab外力諸元.Btn後趾点編集.Enabled = True
        End If
        ' The uplift grid is filled through a method on the tab form itself, with no case
        ' argument. The label call that follows uses CaseNoG, not OldRadio共通検討No.
        frmTab外力諸元.Set_Grid_揚圧力()

        'REL 3.01A 外力諸元で複数底面を追加 START
        SetDoatuPara_Label(CaseNoG)
        'REL 3.01A 外力諸元で複数底面を追加 END

        If HanniSei.JogenSw = 0 Then
            ' This is the same limit/box pattern as the wave range, here for the static-pressure
            ' range.
            frmTab外力諸元.RadioHanniSes_JogenSw0.Checked = True
            frmTab外力諸元.TxtHanniSes_JogenHM.Enabled = False
        Else
            frmTab外力諸元.RadioHanniSes_JogenSw1.Checked = True
            frmTab外力諸元.TxtHanniSes_JogenHM.Enabled = True
        End If
        ' The upper and lower limit values are written with three decimals.
        frmTab外力諸元.TxtHanniSes_JogenHM.Text = Format(HanniSei.JogenHM, "0.000")
        If HanniSei.KagenSw = 0 Then
            frmTab外力諸元.RadioHanniSes_KagenSw0.Checked = True
            frmTab外力諸元.TxtHanniSes_KagenHM.Enabled = False
        Else
            frmTab外力諸元.RadioHanniSes_KagenSw1.Checked = True
            frmTab外力諸元.TxtHanniSes_KagenHM.Enabled = True
        End If
        frmTab外力諸元.TxtHanniSes_KagenHM.Text = Format(HanniSei.KagenHM, "0.000")
        ' Sei.KeisuSw zero selects RadioSeiKeisuSw0, and anything else selects RadioSeiKeisuSw1.
        If Sei.KeisuSw = 0 Then
            frmTab外力諸元.RadioSeiKeisuSw0.Checked = True
        Else
            frmTab外力諸元.RadioSeiKeisuSw1.Checked = True
        End If


        ' The ground-height box is enabled only while JibanHSw is nonzero.
        If Dos.JibanHSw = 0 Then
            frmTab外力諸元.RadioJibanHSw0.Checked = True
            frmTab外力諸元.TxtJibanHValue.Enabled = False
        Else
            frmTab外力諸元.RadioJibanHSw1.Checked = True
            frmTab外力諸元.TxtJibanHValue.Enabled = True
        End If
        ' The value is written whether or not the box is enabled.
        frmTab外力諸元.TxtJibanHValue.Text = Format(Dos.JibanHValue, "0.000")
        ' This test is against 1, not 0. Every other value, 0 included, selects
        ' RadioDosSayouMenSw2.
        If Dos.SayouMenSw = 1 Then
            frmTab外力諸元.RadioDosSayouMenSw1.Checked = True
        Else
            frmTab外力諸元.RadioDosSayouMenSw2.Checked = True
        End If
        ' The dynamic-pressure range uses the same switch/box pattern as the other ranges.
        If HanniDos.JogenSw = 0 Then
            frmTab外力諸元.RadioHanniDos_JogenSw0.Checked = True
            frmTab外力諸元.TxtHanniDos_JogenHM.Enabled = False
        Else
            frmTab外力諸元.RadioHanniDos_JogenSw1.Checked = True
            frmTab外力諸元.TxtHanniDos_JogenHM.Enabled = True
        End If
        frmTab外力諸元.TxtHanniDos_JogenHM.Text = Format(HanniDos.JogenHM, "0.000")
        If HanniDos.KagenSw = 0 Then
            frmTab外力諸元.RadioHanniDos_KagenSw0.Checked = True
            frmTab外力諸元.TxtHanniDos_KagenHM.Enabled = False
        Else
            frmTab外力諸元.RadioHanniDos_KagenSw1.Checked = True
            frmTab外力諸元.TxtHanniDos_KagenHM.Enabled = True
        End If
        frmTab外力諸元.TxtHanniDos_KagenHM.Text = Format(HanniDos.KagenHM, "0.000")
        'REL3.08の追加項目 ここまで------------------

        Set_Grid_他外力集中(frmTab外力諸元.AeC_GRID他外力集中, OldRadio共通検討No)

        ' All five slots are bound here. These flags belong to the same case as the
        ' concentrated-load grid filled just above.
        cChk(0) = frmTab外力諸元.chk他外力集中JsiFlg1
        cChk(1) = frmTab外力諸元.chk他外力集中JsiFlg2
        cChk(2) = frmTab外力諸元.chk他外力集中JsiFlg3
        cChk(3) = frmTab外力諸元.chk他外力集中JsiFlg4
        cChk(4) = frmTab外力諸元.chk他外力集中JsiFlg5

        For npp = 0 To 4
            ' Only a flag of exactly 1 checks the box. This differs from the nonzero rule used for
            ' the other switches.
            If PEtc集中(OldRadio共通検討No, npp).JsiFlg = 1 Then
                ' The flag element used is the one for the current case and column npp.
                cChk(npp).Checked = True
            Else
                cChk(npp).Checked = False
            End If
        Next

        '他外力L
        aCtl(0) = frmTab外力諸元.Txt他外力分布H名称1
        ' Only slots 0 to 2 of the name and grid arrays are used for the horizontal distribution
        ' loads.
        aCtl(1) = frmTab外力諸元.Txt他外力分布H名称2
        aCtl(2) = frmTab外力諸元.Txt他外力分布H名称3
        ' These three grids pair by index with the three name boxes above.
        aGD(0) = frmTab外力諸元.AeC_GRID他外力分布1
        aGD(1) = frmTab外力諸元.AeC_GRID他外力分布2
        aGD(2) = frmTab外力諸元.AeC_GRID他外力分布3

        ' Each of the three horizontal distribution loads has its own name box and grid.
        For iF1 = 0 To 2
            ' Each call receives the load element for the current case and position iF1.
            Set_Grid_他外力分布Hor杭分布(aCtl(iF1), aGD(iF1), PEtc分布H(OldRadio共通検討No, iF1))
        Next

        ' The back-side range uses the same switch/box pattern as the other ranges.
        If HanniEtcB.JogenSw = 0 Then
            frmTab外力諸元.RadioHanniEtcB_JogenSw0.Checked = True
            frmTab外力諸元.TxtHanniEtcB_JogenHM.Enabled = False
        Else
            frmTab外力諸元.RadioHanniEtcB_JogenSw1.Checked = True
            frmTab外力諸元.TxtHanniEtcB_JogenHM.Enabled = True
        End If
        ' The upper and lower values are written with three decimals.
        frmTab外力諸元.TxtHanniEtcB_JogenHM.Text = Format(HanniEtcB.JogenHM, "0.000")
        If HanniEtcB.KagenSw = 0 Then
            frmTab外力諸元.RadioHanniEtcB_KagenSw0.Checked = True
            frmTab外力諸元.TxtHanniEtcB_KagenHM.Enabled = False
        Else
            frmTab外力諸元.RadioHanniEtcB_KagenSw1.Checked = True
            frmTab外力諸元.TxtHanniEtcB_KagenHM.Enabled = True
        End If
        frmTab外力諸元.TxtHanniEtcB_KagenHM.Text = Format(HanniEtcB.KagenHM, "0.000")

        '他外力V
        Set_Text_他外力V(OldRadio共通検討No)


        ' A single name box is passed for all six pile distribution grids, so each call gets the
        ' same box.
        aCtl(0) = frmTab外力諸元.Txt他外力杭分布名称
        ' After Set_Text_他外力V fills the vertical loads, the six pile-part grids are bound in order
        ' 0 to 5.
        aGD(0) = frmTab外力諸元.AeC_GRID他外力杭部分1
        aGD(1) = frmTab外力諸元.AeC_GRID他外力杭部分2
        aGD(2) = frmTab外力諸元.AeC_GRID他外力杭部分3
        aGD(3) = frmTab外力諸元.AeC_GRID他外力杭部分4
        aGD(4) = frmTab外力諸元.AeC_GRID他外力杭部分5
        aGD(5) = frmTab外力諸元.AeC_GRID他外力杭部分6
        ' Only aCtl(0) is passed, so slots 1 and 2 still hold the horizontal-distribution name
        ' boxes and are not used here.
        For iF1 = 0 To 5
            ' Grid iF1 gets the pile-distribution element for the current case and position iF1.
            Set_Grid_他外力杭分布(aCtl(0), aGD(iF1), PEtc杭分布(OldRadio共通検討No, iF1))
        Next

        ' The four depth values are shown with three decimals.
        frmTab支持力.txtD1Nai.Text = Format(Siji.D1Nai, "0.000")
        frmTab支持力.txtD2Nai.Text = Format(Siji.D2Nai, "0.000")
        frmTab支持力.txtD1Gai.Text = Format(Siji.D1Gai, "0.000")
        frmTab支持力.txtD2Gai.Text = Format(Siji.D2Gai, "0.000")

        ' D1NGFlg zero selects RadioButton10, and anything else selects RadioButton11.
        If Siji.D1NGFlg = 0 Then
            frmTab支持力.RadioButton10.Checked = True
        Else
            frmTab支持力.RadioButton11.Checked = True
        End If

        ' Button13 is enabled only while LebelSw is nonzero.
        If Siji.LebelSw = 0 Then
            frmTab支持力.RadioButton29.Checked = True
            frmTab支持力.Button13.Enabled = False
        Else
            frmTab支持力.RadioButton61.Checked = True
            frmTab支持力.Button13.Enabled = True
        End If

        ' Siki has three radios, and any value from 2 up selects RadioSijiSiki2.
        If Siji.Siki = 0 Then
            frmTab支持力.RadioSijiSiki0.Checked = True
        ElseIf Siji.Siki = 1 Then
            frmTab支持力.RadioSijiSiki1.Checked = True
        Else
            frmTab支持力.RadioSijiSiki2.Checked = True
        End If
        ' The angle Φ is shown with one decimal.
        frmTab支持力.TextBox7.Text = Format(Siji.Φ, "0.0")

        ' KeisuuSw zero selects RadioButton27, and any other value selects RadioButton28.
        If Siji.KeisuuSw = 0 Then
            frmTab支持力.RadioButton27.Checked = True
        Else
            frmTab支持力.RadioButton28.Checked = True
        End If
        ' Both bearing-capacity factors are shown with three decimals.
        frmTab支持力.TextBox9.Text = Format(Siji.Nγ, "0.000")
        frmTab支持力.TextBox10.Text = Format(Siji.Nq, "0.000")

        ' Only a value of exactly 1 checks this box.
        If Siji.DirectG2DSw = 1 Then
            frmTab支持力.chkG2DDirect.Checked = True
        Else
            frmTab支持力.chkG2DDirect.Checked = False
        End If
        ' The G2D values are written whatever the state of the direct-input box.
        frmTab支持力.TxtG2DNai.Text = Format(Siji.G2DNai, "0.000")
        frmTab支持力.TxtG2DGai.Text = Format(Siji.G2DGai, "0.000")

        ' The cohesion values and nendoDL are shown with three decimals.
        frmTab支持力.txtNendok.Text = Format(Siji.Nendok, "0.000")
        frmTab支持力.TxtNendoc.Text = Format(Siji.Nendoc, "0.000")

        frmTab支持力.TxtNendoDL.Text = Format(Siji.nendoDL, "0.000")

        ' The three Beta values are shown with two decimals.
        frmTab支持力.TxtSijiBeta0.Text = Format(Siji.Beta(0), "0.00")
        frmTab支持力.TxtSijiBeta1.Text = Format(Siji.Beta(1), "0.00")
        frmTab支持力.TxtSijiBeta2.Text = Format(Siji.Beta(2), "0.00")

        ' The tested order is 0, 1, 5, 2, 3, 4, 6. A value outside 0-6 leaves both the radio and
        ' the label unchanged. The label copies the radio's own text, so renaming the radio also
        ' changes the label.
        If Kui.Siji_DasetuPtn = 0 Then
            frmTab杭条件.Radio打込工法打撃工法.Checked = True
            ' The label text is built from the radio's Text at run time. For a radio whose Text is
            ' X, the label reads the fixed prefix followed by [X].
            frmTab支持力.LblDisp打設工法.Text = "選択中の打設工法[" & frmTab杭条件.Radio打込工法打撃工法.Text & "]"
        ElseIf Kui.Siji_DasetuPtn = 1 Then
            frmTab杭条件.Radio打込工法バイブロハンマ.Checked = True
            frmTab支持力.LblDisp打設工法.Text = "選択中の打設工法[" & frmTab杭条件.Radio打込工法バイブロハンマ.Text & "]"
        ElseIf Kui.Siji_DasetuPtn = 5 Then
            frmTab杭条件.Radio中堀工法H29.Checked = True
            frmTab支持力.LblDisp打設工法.Text = "選択中の打設工法[" & frmTab杭条件.Radio中堀工法H29.Text & "]"
        ElseIf Kui.Siji_DasetuPtn = 2 Then
            frmTab杭条件.Radio中堀工法H24.Checked = True
            frmTab支持力.LblDisp打設工法.Text = "選択中の打設工法[" & frmTab杭条件.Radio中堀工法H24.Text & "]"
        ElseIf Kui.Siji_DasetuPtn = 3 Then
            frmTab杭条件.Radio埋込杭.Checked = True
            frmTab支持力.LblDisp打設工法.Text = "選択中の打設工法[" & frmTab杭条件.Radio埋込杭.Text & "]"
        ElseIf Kui.Siji_DasetuPtn = 4 Then
            frmTab杭条件.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.Checked = True
            frmTab支持力.LblDisp打設工法.Text = "選択中の打設工法[" & frmTab杭条件.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.Text & "]"
        ElseIf Kui.Siji_DasetuPtn = 6 Then
            frmTab杭条件.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.Checked = True
            frmTab支持力.LblDisp打設工法.Text = "選択中の打設工法[" & frmTab杭条件.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.Text & "]"
        End If

        ' Siji_N1N2Ptn zero selects RadioN1N2Ptn0, and anything else selects RadioN1N2Ptn1.
        If Kui.Siji_N1N2Ptn = 0 Then
            frmTab支持力.RadioN1N2Ptn0.Checked = True
        Else
            frmTab支持力.RadioN1N2Ptn1.Checked = True
        End If
        ' Siji_KuiWAutoSW has four radios, and any value from 3 up selects RadioSiji_KuiWAutoSW3.
        If Kui.Siji_KuiWAutoSW = 0 Then
            frmTab支持力.RadioSiji_KuiWAutoSW0.Checked = True
        ElseIf Kui.Siji_KuiWAutoSW = 1 Then
            frmTab支持力.RadioSiji_KuiWAutoSW1.Checked = True
        ElseIf Kui.Siji_KuiWAutoSW = 2 Then
            frmTab支持力.RadioSiji_KuiWAutoSW2.Checked = True
        Else
            frmTab支持力.RadioSiji_KuiWAutoSW3.Checked = True
        End If
        ' Siji_KuiWInputSw uses the two-radio zero/nonzero split.
        If Kui.Siji_KuiWInputSw = 0 Then
            frmTab支持力.RadioSiji_KuiWInputSw0.Checked = True
        Else
            frmTab支持力.RadioSiji_KuiWInputSw1.Checked = True
        End If
        ' There is no Else here. A value outside 0-5 leaves these radios unchanged.
        If Kui.Siji_NakahoriPtnH24 = 0 Then
            frmTab支持力.Radio中堀工法H24_0.Checked = True
        ElseIf Kui.Siji_NakahoriPtnH24 = 1 Then
            frmTab支持力.Radio中堀工法H24_1.Checked = True
        ElseIf Kui.Siji_NakahoriPtnH24 = 2 Then
            frmTab支持力.Radio中堀工法H24_2.Checked = True
        ElseIf Kui.Siji_NakahoriPtnH24 = 3 Then
            frmTab支持力.Radio中堀工法H24_3.Checked = True
        ElseIf Kui.Siji_NakahoriPtnH24 = 4 Then
            frmTab支持力.Radio中堀工法H24_4.Checked = True
        ElseIf Kui.Siji_NakahoriPtnH24 = 5 Then
            frmTab支持力.Radio中堀工法H24_5.Checked = True
        End If
        ' There is no Else here. A value outside 0-3 leaves these radios unchanged.
        If Kui.Siji_NakahoriPtnH29 = 0 Then
            frmTab支持力.Radio中堀工法H29_0.Checked = True
        ElseIf Kui.Siji_NakahoriPtnH29 = 1 Then
            frmTab支持力.Radio中堀工法H29_1.Checked = True
        ElseIf Kui.Siji_NakahoriPtnH29 = 2 Then
            frmTab支持力.Radio中堀工法H29_2.Checked = True
        ElseIf Kui.Siji_NakahoriPtnH29 = 3 Then
            frmTab支持力.Radio中堀工法H29_3.Checked = True
        End If

        ' Siji_SyumenPtn uses the same two-radio split.
        If Kui.Siji_SyumenPtn = 0 Then
            frmTab支持力.RadioSiji_SyumenPtn0.Checked = True
        Else
            frmTab支持力.RadioSiji_SyumenPtn1.Checked = True
        End If

        ' The six N1 boxes take Kui.Siji_N1 slots 0 to 5, each with one decimal.
        aCtlC_2(0) = frmTab支持力.TxtN1_0
        aCtlC_2(1) = frmTab支持力.TxtN1_1
        aCtlC_2(2) = frmTab支持力.TxtN1_2
        aCtlC_2(3) = frmTab支持力.TxtN1_3
        aCtlC_2(4) = frmTab支持力.TxtN1_4
        aCtlC_2(5) = frmTab支持力.TxtN1_5

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.Siji_N1(npp), "0.0")
        Next
        ' N2 follows the same one-decimal layout as N1.
        aCtlC_2(0) = frmTab支持力.TxtN2_0
        aCtlC_2(1) = frmTab支持力.TxtN2_1
        aCtlC_2(2) = frmTab支持力.TxtN2_2
        aCtlC_2(3) = frmTab支持力.TxtN2_3
        aCtlC_2(4) = frmTab支持力.TxtN2_4
        aCtlC_2(5) = frmTab支持力.TxtN2_5

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.Siji_N2(npp), "0.0")
        Next

        ' The Hei, a and qu values below are shown with two decimals.
        aCtlC_2(0) = frmTab支持力.TxtHei_0
        aCtlC_2(1) = frmTab支持力.TxtHei_1
        aCtlC_2(2) = frmTab支持力.TxtHei_2
        aCtlC_2(3) = frmTab支持力.TxtHei_3
        aCtlC_2(4) = frmTab支持力.TxtHei_4
        aCtlC_2(5) = frmTab支持力.TxtHei_5

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.Siji_Hei(npp), "0.00")
        Next
        ' The six a boxes take slots 0 to 5 of Kui.Siji_a.
        aCtlC_2(0) = frmTab支持力.Txta_0
        aCtlC_2(1) = frmTab支持力.Txta_1
        aCtlC_2(2) = frmTab支持力.Txta_2
        aCtlC_2(3) = frmTab支持力.Txta_3
        aCtlC_2(4) = frmTab支持力.Txta_4
        aCtlC_2(5) = frmTab支持力.Txta_5

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.Siji_a(npp), "0.00")
        Next

        ' The six qu boxes take slots 0 to 5 of Kui.Siji_qu.
        aCtlC_2(0) = frmTab支持力.Txtqu_0
        aCtlC_2(1) = frmTab支持力.Txtqu_1
        aCtlC_2(2) = frmTab支持力.Txtqu_2
        aCtlC_2(3) = frmTab支持力.Txtqu_3
        aCtlC_2(4) = frmTab支持力.Txtqu_4
        aCtlC_2(5) = frmTab支持力.Txtqu_5

        For npp = 0 To 5
            aCtlC_2(npp).Text = Format(Kui.Siji_qu(npp), "0.00")
        Next
        ' These two values show with one decimal.
        frmTab支持力.TxtYaitaSijiAlfa.Text = Format(Yaita.Siji_Alfa, "0.0")
        ' Siji_Beta uses the same one-decimal format as Siji_Alfa.
        frmTab支持力.TxtYaitaSijiBeta.Text = Format(Yaita.Siji_Beta, "0.0")

        ' VB's And binds tighter than Or, so this reads as three (type and switch) pairs joined by
        ' Or. It reads the Checked state set earlier in this method, so it must stay after the
        ' structure-type radios and the three ChkSijiSw boxes are filled.
        If Radio重力式.Checked = True And ChkSijiSw0.Checked = True _
            Or Radio杭式.Checked = True And ChkSijiSw1.Checked = True _
            Or Radio矢板式.Checked = True And ChkSijiSw2.Checked = True Then
            ' The toolbar button and the menu item are always enabled together.
            Me.ToolStripButton支持.Enabled = True
            Me.支持層ToolStripMenuItem.Enabled = True
            ' Exactly one tab page is enabled in this branch. For example, KisoPtn 1 with
            ' SijiSw(1) nonzero enables only the pile page.
            If Radio重力式.Checked = True Then
                frmTab支持力.TabPage支持力重力式.Enabled = True
                frmTab支持力.TabPage支持力杭式.Enabled = False
                frmTab支持力.TabPage支持力矢板式.Enabled = False

            ElseIf Radio杭式.Checked = True Then
                frmTab支持力.TabPage支持力重力式.Enabled = False
                frmTab支持力.TabPage支持力杭式.Enabled = True
                frmTab支持力.TabPage支持力矢板式.Enabled = False

            ElseIf RadioEltKokanInpt.Checked = True Then
                frmTab支持力.TabPage支持力重力式.Enabled = False
                frmTab支持力.TabPage支持力杭式.Enabled = True
                frmTab支持力.TabPage支持力矢板式.Enabled = False

            Else
                ' Only the sheet-pile page is enabled in this branch.
                frmTab支持力.TabPage支持力重力式.Enabled = False
                frmTab支持力.TabPage支持力杭式.Enabled = False
                frmTab支持力.TabPage支持力矢板式.Enabled = True

            End If
        Else
            ' With the toolbar button disabled, the three tab pages keep whatever Enabled state
            ' they had before.
            Me.ToolStripButton支持.Enabled = False
            ' For example, KisoPtn 0 with SijiSw(0) equal to 0 lands here even when SijiSw(1) is
            ' set, because the pile pair needs Radio杭式 checked.
            Me.支持層ToolStripMenuItem.Enabled = False
        End If
    End Sub

End Class
