''' <summary>
''' Runs the pile and sheet-pile section calculations end to end on the shared input globals. It
''' checks the layer split, the corrosion reductions, the exported engine files, a load diagram and
''' a menu-driven calculation. Each test fills the globals itself, then calls SetDositu_Cal and
''' SetFusyoku_Cal before Soubunkatu or Soubunkatu_Y, because the split reads the soil and corrosion
''' tables they prepare. Results are read from KuiDanmenFBf (uncorroded) and KuiDanmenFAf
''' (corroded). Tests that raise message boxes run through CloseDialogs, which closes each modal
''' form and records its caption. The fixture runs in an STA apartment because WinForms forms and
''' dialogs need one.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class CalcTest
    ''' <summary>
    ''' Binding flags for private instance members, used to reach the form's private menu handler by
    ''' reflection.
    ''' </summary>
    Private Const NP As System.Reflection.BindingFlags = System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance

    ' 表示されたメッセージボックスを閉じ、見出しを記録する
    Private Shared Sub CloseDialogs(action As Action, shown As System.Collections.Generic.List(Of String))
        ' A WinForms timer ticks on the UI thread, and the modal dialog's own message loop keeps
        ' pumping, so the tick can close a dialog that is blocking action every 100 ms.
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each fm As Form In Application.OpenForms
                                    If fm.Modal Then
                                        shown.Add(fm.Text)
                                        fm.Close()
                                        ' Closing a form changes Application.OpenForms, so the
                                        ' loop stops after one; a further dialog is caught on the
                                        ' next tick.
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            ' Stopping in Finally means the timer cannot close forms in later tests, even when
            ' action throws.
            tm.Stop() : tm.Dispose()
        End Try
    End Sub

    ' 杭 1 列：杭頭 2.0、杭長 20m、鋼管 φ600 t12(継手以深 t9、継手位置 12m)
    ' 土質 2 層(上限 -3.0 / -10.0)、腐食範囲 2 つ(上限 1.0:0.1mm/年、-3.0:0.1mm/年 電気防食)
    Private Sub SetPile()
        Jo.ini() : Jo.KisoPtn = 1
        Kui.ini()
        Kui.RetuN = 1 : Kui.KouzaiPtn = 0
        Kui.fnlKuiChou(0) = 20.0 : Kui.fnlKeisyakaku(0) = 0.0
        Kui.K_GaikeiValue(0) = 0.6 : Kui.K_Atusa1Value(0) = 0.012 : Kui.K_Atusa2Value(0) = 0.009
        Kui.KuiPtn1(0) = 0 : Kui.KuiPtn2(0) = 1 : Kui.Tugiteiti(0) = 12.0
        Kui.TaiyoNen = 50 : Kui.DenboNen = 30 : Kui.DenboRitu = 0.9
        ' The Y value 2.0 is the pile head level, and every level asserted below is derived from
        ' it.
        KP(0).PA = New System.Drawing.PointF(0, 2.0F)
        Dositu_Input(0, 0).ini()
        With Dositu_Input(0, 0)
            .ns = 2 : .Co基準高 = -3.0
            ' Layer 0's top equals Co基準高, and Search地表面 later reports this -3.0 as the ground
            ' surface.
            .hh(0) = -3.0 : .nn(0) = 5 : .Ksw(0) = 1 : .Kh(0) = 10000
            .hh(1) = -10.0 : .nn(1) = 30 : .Ksw(1) = 4 : .C0(1) = 0
        End With
        Fusyoku_Input(0).ini()
        With Fusyoku_Input(0)
            .np = 2
            .StLv(0) = 1.0 : .Dval(0) = 0.1 : .Bsyk(0) = 0
            ' Bsyk(1) = 1 marks this range as electrically protected, which is what brings
            ' DenboNen and DenboRitu into its corrosion amount.
            .StLv(1) = -3.0 : .Dval(1) = 0.1 : .Bsyk(1) = 1
        End With
    End Sub

    <Test>
    Public Sub PileLayersSplitAtGroundSoilCorrosionAndJoint()
        SetPile()
        ' A return of 0 means success; the soil and corrosion tables must be prepared before
        ' Soubunkatu reads them.
        Assert.AreEqual(0, SetDositu_Cal(0, 0))
        SetFusyoku_Cal(0)
        Assert.AreEqual(0, Soubunkatu(0, 0))

        Dim B As KuiDanmenPara = KuiDanmenFBf(0, 0), A As KuiDanmenPara = KuiDanmenFAf(0, 0)
        ' Tip = 2.0 - 20 = -18.0 and joint = 2.0 - 12 = -10.0; together with corrosion tops 1.0
        ' and -3.0 and ground -3.0 (shared with a corrosion top), these give four layers.
        Assert.AreEqual(4, A.SouN)                                          '2.0/1.0/-3.0/-10.0/-18.0
        Assert.That(A.Lv上限, [Is].EqualTo({2.0, 1.0, -3.0, -10.0}).Within(0.000001))
        Assert.That(A.Lv下限, [Is].EqualTo({1.0, -3.0, -10.0, -18.0}).Within(0.000001))
        Assert.AreEqual({0, 0, 1, 1}, A.DosouFlg)                            '地表面 -3.0 から土中
        Assert.AreEqual({0, 0, 0, 1}, A.TugiTeFlg)                           '継手 -10.0 以深
        ' Layer 0 lies above the first corrosion top, so it has no loss; layers 2 and 3 fall in
        ' the protected range.
        Assert.That(A.FSiro, [Is].EqualTo({0.0, 5.0, 2.3, 2.3}).Within(0.000001))   '0.1×50、0.1×(50-0.9×30) mm
        Assert.AreEqual({0.0, 0.0, 0.0, 0.0}, B.FSiro)
        ' sh = 2.0 - (-3.0) = 5.0, the pile length standing above the ground.
        Assert.AreEqual(5.0, A.sh, 0.000001)
        Assert.AreEqual(-3.0, A.Search地表面(), 0.000001)
        Assert.AreEqual(-18.0, A.杭先端DL, 0.000001)
        Assert.AreEqual(-10.0, A.継手位置DL, 0.000001)
        ' Each buried layer takes Kh and Ksw from the soil layer it lies in: -3 to -10 from soil 0
        ' (10000, 1), and below -10 from soil 1 (Kh left 0, Ksw 4).
        Assert.AreEqual({10000.0, 0.0}, {A.Kh(2), A.Kh(3)})
        Assert.AreEqual({1, 4}, {A.KhSw(2), A.KhSw(3)})
        Assert.AreEqual(30.0, A.nn(3), 0.000001)

        ' 腐食前は入力寸法、腐食後は外径－2Δ・厚さ－Δ(継手以深は継手杭厚)
        Assert.AreEqual(0.6, B.d(3), 0.000001)
        ' The 2.3 mm loss is taken from the outer face, so the diameter drops by 2 x 0.0023 =
        ' 0.0046.
        Assert.AreEqual(0.6 - 0.0046, A.d(3), 0.000001)
        ' Layer 3 is below the joint, so its thickness starts from the joint thickness of 0.009,
        ' not 0.012.
        Assert.AreEqual(0.009 - 0.0023, A.t(3), 0.000001)
        Dim Di As Double = 0.6 - 2 * 0.012
        Assert.AreEqual(Math.PI / 64 * (0.6 ^ 4 - Di ^ 4), B.I_(0), 0.0000000001)
        ' In layer 1 the 5 mm loss gives an outer diameter of 0.6 - 0.010 = 0.59, while the inner
        ' diameter Di = 0.576 stays the same.
        Assert.AreEqual(Math.PI / 4 * (0.59 ^ 2 - Di ^ 2), A.a(1), 0.0000000001)
        Assert.AreEqual(A.I_(1) / 0.295, A.Zz(1), 0.0000000001)

        ' 帳票の区間分け(FNoCnt)：天端 3.0、腐食の変わる 1.0 と -3.0、継手 -10.0
        Dim Cnt As Integer, Lv(10) As Double
        ' FNoCnt starts at the given top of 3.0 and writes the starting level of each report
        ' section into Lv.
        A.FNoCnt(3.0, Cnt, Lv)
        Assert.AreEqual(4, Cnt)
        ' Trimming Lv to Cnt entries lets the array comparison ignore the unused slots of the
        ' 11-element buffer.
        ReDim Preserve Lv(3)
        Assert.That(Lv, [Is].EqualTo({3.0, 1.0, -3.0, -10.0}).Within(0.000001))

        ' 支持力(set_Nca)は地表面から杭に沿った層厚を積む：突出 5.0 + 7.0 + 8.0 = 杭長
        Assert.AreEqual(2, Dositu_Cal(0, 0).ns)
        ' For a vertical pile: -3 to -10 gives 7.0, and -10 to the tip at -18 gives 8.0.
        Assert.That(Dositu_Cal(0, 0).Cal層厚傾斜, [Is].EqualTo({7.0, 8.0}).Within(0.000001))

        ' 杭解析の入力(A_MSVResult)には 4 層が杭頭からの距離・層厚・土層Sw 付きで出る
        Kento(0).ini()
        ' Fixed temp file name; each run overwrites it.
        Dim fn As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "CalcTest_MSV.csv")
        WindowsApplication1.IO.Write_MSVFile_Stream(0, 0, 0, fn, 100, 50, 0, 100, 50, 0)
        ' The file is written in Shift-JIS, so it must be read back with the same encoding.
        Dim L As String() = System.IO.File.ReadAllLines(fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
        ' The line ending in 杭分割数 carries the layer count in its first field.
        Dim n As Integer = Array.FindIndex(L, Function(s) s.EndsWith("杭分割数"))
        Assert.AreEqual("4,杭分割数", L(n))
        ' Layer rows start two lines below the count line. Column 0 is the distance from the head
        ' and column 1 the thickness; columns 8 and 9 match TugiTeFlg and DosouFlg.
        Dim Row = Function(k As Integer) L(n + 2 + k).Split(","c)
        Assert.AreEqual({"0.000", "1.000", "0", "0"}, {Row(0)(0), Row(0)(1), Row(0)(8), Row(0)(9)})
        ' Distance 2.0 - (-3.0) = 5.0, thickness to -10 is 7.0; the row is buried but above the
        ' joint.
        Assert.AreEqual({"5.000", "7.000", "0", "1"}, {Row(2)(0), Row(2)(1), Row(2)(8), Row(2)(9)})
        ' Distance 2.0 - (-10.0) = 12.0, thickness to -18 is 8.0; the row is below both the joint
        ' and the ground.
        Assert.AreEqual({"12.000", "8.000", "1", "1"}, {Row(3)(0), Row(3)(1), Row(3)(8), Row(3)(9)})
    End Sub

    <Test>
    Public Sub InclinedPileLayersAreMeasuredAlongThePile()
        SetPile()
        Kui.fnlKeisyakaku(0) = 60.0                                         'cos = 0.5：杭先端 2.0-10.0
        SetDositu_Cal(0, 0) : SetFusyoku_Cal(0)
        Assert.AreEqual(0, Soubunkatu(0, 0))
        Dim A As KuiDanmenPara = KuiDanmenFAf(0, 0)
        ' Vertical drop 20 x 0.5 = 10 gives a tip at -8.0; the joint at 12 x 0.5 = 6 gives -4.0.
        Assert.AreEqual(-8.0, A.杭先端DL, 0.000001)
        Assert.AreEqual(-4.0, A.継手位置DL, 0.000001)
        Assert.AreEqual(10.0, A.sh, 0.000001)                                '鉛直 5.0 ÷ cos
        ' Along-pile length is the vertical span divided by 0.5: 1 gives 2, 4 gives 8, 1 gives 2,
        ' 4 gives 8, for a total of 20.
        Assert.That(A.l, [Is].EqualTo({2.0, 8.0, 2.0, 8.0}).Within(0.000001))   '杭長 20
        Assert.That(A.lz, [Is].EqualTo({1.0, 4.0, 1.0, 4.0}).Within(0.000001))  '2/1/-3/-4/-8
        Assert.AreEqual(1, Dositu_Cal(0, 0).ns)                              '-10.0 以深の層は届かない
        ' From the ground at -3 to the tip at -8 is 5 vertical, and 5 / 0.5 = 10 along the pile.
        Assert.AreEqual(10.0, Dositu_Cal(0, 0).Cal層厚傾斜(0), 0.000001)
    End Sub

    <Test>
    Public Sub PileNotReachingTheGroundIsRefused()
        SetPile()
        Kui.fnlKuiChou(0) = 4.0                                             '杭先端 -2.0 > 地表面 -3.0
        SetDositu_Cal(0, 0) : SetFusyoku_Cal(0)
        Dim shown As New System.Collections.Generic.List(Of String)
        Dim r As Integer
        ' Soubunkatu shows one error box before returning -1; without CloseDialogs that modal box
        ' would block the test.
        CloseDialogs(Sub() r = Soubunkatu(0, 0), shown)
        Assert.AreEqual(-1, r)
        Assert.AreEqual({"データエラー"}, shown)
    End Sub

    <Test>
    Public Sub SheetPileSectionReducedByTheRateBelowTheCorrosionLevel()
        ' KisoPtn 2 with soil slot (0, 1) and Soubunkatu_Y takes the sheet-pile route.
        Jo.ini() : Jo.KisoPtn = 2
        Kui.ini() : Kui.RetuN = 1
        Yaita.ini()
        Yaita.Keisiki = 1 : Yaita.YaitaChou = 15.0
        ' Section input is scaled into the results by 1e-6 (ZZ), 1e-8 (II) and 1e-4 (m_A), as the
        ' asserts below show.
        Yaita.Kxx.Init(0) : Yaita.Kxx.ZZ(0) = 1000 : Yaita.Kxx.II(0) = 10000 : Yaita.Kxx.m_A(0) = 150
        Kui.fnlKuiChou(0) = 15.0 : Kui.fnlKeisyakaku(0) = 0.0
        KP(0).PA = New System.Drawing.PointF(0, 1.0F)
        Dositu_Input(0, 1).ini()
        Dositu_Input(0, 1).ns = 1 : Dositu_Input(0, 1).hh(0) = -2.0 : Dositu_Input(0, 1).Kh(0) = 5000
        Fusyoku_Input(0).ini()
        Fusyoku_Input(0).np = 1 : Fusyoku_Input(0).StLv(0) = 0.0 : Fusyoku_Input(0).Dval(0) = 0.05 : Fusyoku_Input(0).Tgr(0) = 80

        SetDositu_Cal(0, 1) : SetFusyoku_Cal(0)
        Assert.AreEqual(0, Soubunkatu_Y(0, 1))
        Dim B As KuiDanmenPara = KuiDanmenFBf(0, 1), A As KuiDanmenPara = KuiDanmenFAf(0, 1)
        ' Tip = 1.0 - 15 = -14.0; the corrosion top at 0.0 and the ground at -2.0 split it into
        ' three layers.
        Assert.AreEqual(3, A.SouN)                                          '1.0/0.0/-2.0/-14.0
        Assert.AreEqual({0, 0, 1}, A.DosouFlg)
        Assert.AreEqual(0.001, A.Zz(0), 0.0000000001)                       '腐食範囲より上はそのまま
        ' 0.001 x 0.80, because Tgr = 80 applies from the corrosion top down.
        Assert.AreEqual(0.0008, A.Zz(1), 0.0000000001)                      '低減率 80%
        ' 10000 x 1e-8 x 0.8 = 0.00008.
        Assert.AreEqual(0.00008, A.I_(2), 0.0000000001)
        ' 150 x 1e-4 x 0.8 = 0.012.
        Assert.AreEqual(0.012, A.a(2), 0.0000000001)
        ' The uncorroded section keeps the full value.
        Assert.AreEqual(0.001, B.Zz(2), 0.0000000001)
        Assert.That(A.Tgn, [Is].EqualTo({100.0, 80.0, 80.0}).Within(0.000001))
        Assert.AreEqual(1.0, A.d(0), 0.000001)                              '1m 当たり
        ' With no joint, the joint level is reported as 999.99.
        Assert.AreEqual(999.99, A.継手位置DL, 0.000001)
    End Sub

    ' 合田式(漁港基準)でも衝撃砕波の有無が A_DATA.CAL の波圧条件に出る
    <Test>
    Public Sub ImpulsiveBreakingWaveSwitchOfGodaFishingPortReachesTheEngine()
        Hensu.Syokika()
        ' Only case 0 stays switched on, so the written file holds just that case.
        For i As Integer = 1 To 9 : Kento(i).Sw = 0 : Next
        Kento(0).Sw = 1 : Kento(0).P(7) = 1
        Ha(0).Siki = 8 : Ha(0).SSaihaSw = 1
        Dim fn As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "CalcTest_A_DATA.CAL")
        WindowsApplication1.IO.Write_重力式VC用CSVファイル_Stream(fn, 0)
        Dim L As String() = System.IO.File.ReadAllLines(fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Dim n As Integer = Array.IndexOf(L, "##波圧条件##")
        ' Siki 8 appears two lines below the section header, and SSaihaSw twelve lines after that.
        Assert.AreEqual("8", L(n + 2))
        Assert.AreEqual("1", L(n + 14))
    End Sub

    ' 荷重図には他外力集中⑤も①～④と同じく矢印で描かれる(水平 40kN、高さ 1.0)
    <Test>
    Public Sub FifthConcentratedLoadIsDrawnInTheLoadDiagram()
        Hensu.Syokika()
        For i As Integer = 0 To 9 : Kento(i).Sw = 0 : Next
        Kento(0).ini() : Kento(0).P(15) = 1
        ' Clearing entries 0 to 40 leaves load 15 as the only thing drawn.
        For j As Integer = 0 To 40
            Kyo構造体.PZY(0, j).ini(0) : Kyo構造体.PP(0, j).ini() : Kyo構造体.Plk(0, j, 0).ini()
        Next
        Kyo構造体.PZY(0, 15).KN = 1 : Kyo構造体.PZY(0, 15).PU(0) = 40
        ' The arrow runs horizontally from x = 6 to x = 1 at height 1.0.
        Kyo構造体.Plk(0, 15, 0).P(0) = New System.Drawing.PointF(6, 1) : Kyo構造体.Plk(0, 15, 0).P(1) = New System.Drawing.PointF(1, 1)
        ' Colours are indexed by load number, and only entry 15 is set.
        Dim Colors(40) As System.Drawing.Color
        Colors(15) = System.Drawing.Color.Yellow
        Using bmp As New System.Drawing.Bitmap(100, 100), g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
            frm結果表示重力式.Draw_PZuAll(0, g, 0, 10, 0, 10, 10, Colors, New System.Drawing.Drawing2D.GraphicsPath(20) {}, New CheckBox, New CheckBox)
            ' A new bitmap starts fully transparent, so a yellow pixel here can only come from the
            ' drawn arrow.
            Assert.AreEqual(System.Drawing.Color.Yellow.ToArgb(), bmp.GetPixel(30, 90).ToArgb())
        End Using
    End Sub

    <Test>
    Public Sub CalculationOfAFileWithoutBlocksStopsAtTheBlockCheck()
        ' The trailing separator is removed so the file name can be joined onto the path below.
        Kyo_PATH = TestContext.CurrentContext.TestDirectory.TrimEnd("/"c, "\"c)
        Dim Frm As frmMain = WindowsApplication1.My.MyProject.Forms.frmMain
        Frm.Show()
        ' DoEvents lets the shown form finish loading before its values are set.
        Application.DoEvents()
        Hensu.Syokika()
        Frm.SetValue()
        Dim cal As String = System.IO.Path.Combine(Kyo_PATH, "A_DATA.CAL")
        ' Deleting the file first means the final check proves the calculation wrote nothing.
        If System.IO.File.Exists(cal) Then System.IO.File.Delete(cal)
        Dim shown As New System.Collections.Generic.List(Of String)
        ' The private click handler is called by reflection, just like a menu click.
        CloseDialogs(Sub() GetType(frmMain).GetMethod("計算帳票作成ToolStripMenuItem_Click", NP).Invoke(Frm, {Frm, EventArgs.Empty}), shown)
        Assert.AreEqual({"データエラー"}, shown)                              'ChkBlk：ブロックが未登録です
        Assert.AreEqual(-1, Frm.ChkBlk(0))
        Assert.IsFalse(System.IO.File.Exists(cal))
    End Sub
End Class
