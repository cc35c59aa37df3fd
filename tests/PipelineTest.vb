' 計算・帳票作成と結果表示を frmMain のメニューの処理から通す(kyohcal.exe、Pil_Create.exe は代役)
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PipelineTest
    Private Const NP As System.Reflection.BindingFlags = System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance
    Private Frm As frmMain
    Private Dir As String

    ' 幅4m 高さ3m のブロック 1 つ(底面 0.0)、ケース 1(常時)：自重と他外力集中①(水平 50kN、高さ 2.0)
    <SetUp>
    Public Sub SetUp()
        ' Trailing separators are trimmed so the value has the same form as the one ProgramSetUp
        ' sets. Report files such as the .pdt outputs and A_KEKKA.CAL are looked up here, not in
        ' Dir.
        Kyo_PATH = TestContext.CurrentContext.TestDirectory.TrimEnd("/"c, "\"c)
        ' A GUID in "N" form (32 hex digits, no hyphens) gives each test its own folder. Runs
        ' cannot collide, and TearDown can delete the whole tree.
        Dir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "PipelineTest" & Guid.NewGuid().ToString("N"))
        System.IO.Directory.CreateDirectory(Dir)
        ' The default form instance from My.Forms is shared by every test in the fixture. It is
        ' closed only in CloseMain.
        Frm = WindowsApplication1.My.MyProject.Forms.frmMain
        Frm.Show()
        ' DoEvents lets the form's load and show messages run before Hensu.Syokika resets the
        ' globals. The values written below are then the ones in effect when a handler runs.
        Application.DoEvents()
        Hensu.Syokika()
        ' The path ends with a separator, so file names appended to it land inside Dir.
        Kyo_DATA_PATH = Dir & System.IO.Path.DirectorySeparatorChar
        ' Outputs named after the input file, such as 試験.CAL, 試験.IYK and 試験.CSV, appear in Dir
        ' beside it.
        Kyo_FILE = System.IO.Path.Combine(Dir, "試験.kyo")
        Blk(0).UseFlg = 1 : Blk(0).NP = 4
        ' The assertions use a self weight of 264, which is 22 × the 4 × 3 = 12 area of the block.
        Blk(0).TJ(0) = 22.0 : Blk(0).TJ(1) = 22.0 : Blk(0).TJ(2) = 12.0
        ' P(0) is not set here, so it keeps the value Syokika left. The test comments treat the
        ' block as the rectangle from (0,0) to (4,3).
        Blk(0).P(1) = New System.Drawing.PointF(4, 0) : Blk(0).P(2) = New System.Drawing.PointF(4, 3) : Blk(0).P(3) = New System.Drawing.PointF(0, 3)
        BlkNum = 1
        ' This is called after the outline points are set, so whatever it derives from block 0
        ' reflects them.
        WindowsApplication1.My.MyProject.Forms.frmTab壁体構成.Mk_Dan_xyminmax(0)
        ' Only case 0 stays switched on, so each list and report below holds a single case.
        For i As Integer = 1 To 9 : Kento(i).Sw = 0 : Next
        Kento(0).Sw = 1 : Kento(0).Name = "常時" : Kento(0).P(0) = 1 : Kento(0).P(11) = 1
        ' A 50 kN load at height 2.0 gives the overturning moment ΣMh = 100 used in the
        ' overturning assertion.
        PEtc集中(0, 0).P(1) = 50.0 : PEtc集中(0, 0).Y(1) = 2.0
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' The recursive delete also removes 試験.CAL and the other outputs written into Dir.
        System.IO.Directory.Delete(Dir, True)
    End Sub

    ' The main window closes as at the program's end, so the next fixture starts the program afresh.
    <OneTimeTearDown>
    Public Sub CloseMain()
        Frm.Close()
    End Sub

    ' 鋼管杭 φ600 t12 長さ 20m を 1 列(間隔 2m)、杭頭は底面 0.0、地表面 -3.0 以深 Kh=10000
    Private Sub 杭式()
        Jo.KisoPtn = 1
        ' Pile foundation with one row of piles.
        Kui.RetuN = 1 : Kui.KouzaiPtn = 0 : Kui.JyudanKankaku = 2.0
        Kui.KuiChou(0) = 20.0 : Kui.K_GaikeiInput(0) = 0.6 : Kui.K_Atusa1Input(0) = 0.012
        Kui.KT_Umekomi_L(0) = 1000 : Kui.KT_Osikomi_D(0) = 100 : Kui.KT_Hikinuki_D(0) = 100
        ' The same single soil layer (top -3.0, Kh 10000) is written for each of the three
        ' second-index entries.
        For j As Integer = 0 To 2
            Dositu_Input(0, j).ns = 1 : Dositu_Input(0, j).hh(0) = -3.0 : Dositu_Input(0, j).nn(0) = 10 : Dositu_Input(0, j).Ksw(0) = 1 : Dositu_Input(0, j).Kh(0) = 10000
        Next
    End Sub

    ' 画面の値を入力欄に出してメニューの処理を呼ぶ。開いた画面(計算中の画面のほか)は閉じ、
    ' 見出しとメッセージ、結果表示の一覧の 1 行目を返す
    Private Function Run(ByVal handler As String) As System.Collections.Generic.List(Of String)
        Dim shown As New System.Collections.Generic.List(Of String)
        ' A WinForms Timer ticks on the UI thread through whatever message loop is running. It
        ' therefore fires while the handler is blocked inside a modal ShowDialog or MessageBox.
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each fm As Form In Application.OpenForms
                                    ' The calculation progress window is left alone. Each tick
                                    ' closes at most one modal window (Exit For), so a chain of
                                    ' dialogs is answered one per 200 ms.
                                    If Not fm.Modal OrElse TypeOf fm Is frmCalNow Then Continue For
                                    ' If the window has a private msgbox_text field, its text is
                                    ' recorded; otherwise the window caption is. The test on the
                                    ' pile wall reads its notice from shown(0) this way.
                                    Dim msg = fm.GetType().GetField("msgbox_text", NP)
                                    shown.Add(If(msg Is Nothing, fm.Text, CStr(msg.GetValue(fm))))
                                    Dim f = TryCast(fm, frm結果表示統一版)
                                    ' For the results window, the cell values of the first grid
                                    ' row are also recorded, joined by commas. This is the
                                    ' shown(1) compared in the results-display test.
                                    If f IsNot Nothing Then shown.Add(String.Join(",", f.AeC_GRID重全1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
                                    fm.Close()
                                    Exit For
                                Next
                            End Sub
        ' This must precede the Invoke: the handler works from the input controls, which would
        ' otherwise still hold their earlier values.
        Frm.SetValue()
        tm.Start()
        Try
            ' The private menu handler is called by name with (sender, e) as a click would pass
            ' them. An exception inside it arrives wrapped in a TargetInvocationException.
            GetType(frmMain).GetMethod(handler, NP).Invoke(Frm, {Frm, EventArgs.Empty})
        Finally
            ' The timer is stopped in Finally, so it cannot go on closing windows after a failing
            ' handler or during later tests.
            tm.Stop() : tm.Dispose()
        End Try
        ' Entries are in the order the windows appeared: caption or message first, then a results
        ' row if one was read.
        Return shown
    End Function

    <Test>
    Public Sub 重力式の計算で滑動転倒底面反力が荷重に応じて求まる()
        Run("計算帳票作成ToolStripMenuItem_Click")
        ' Sliding: 0.6 × 264 / 50 = 3.168.
        Assert.AreEqual(0.6 * 264 / 50, Syousa(0, 0).K1, 0.001)                     'μ・自重 22×12 / 水平 50
        ' Overturning: resisting moment 264 × 2 (half the 4 m width) over 50 × 2.0 = 100 gives
        ' 5.28.
        Assert.AreEqual(264 * 2 / (50 * 2.0), Syousa(0, 1).K1, 0.001)               '転倒 ΣMv / ΣMh
        ' The resultant sits at x = (528 − 100) / 264 = 1.621, so e = 2 − 1.621 = 0.379. Then 264
        ' / 4 × (1 + 6 × 0.379 / 4) = 66 × 1.568 = 103.5.
        Assert.AreEqual(103.5, Syousa(0, 2).K1, 0.001)                              '合力位置 1.621、偏心 0.379
        ' HNT 1 is shown as OK in the results row.
        Assert.AreEqual(1, Syousa(0, 0).HNT)
        Assert.IsTrue(System.IO.File.Exists(System.IO.Path.Combine(Dir, "試験.CAL")))

        PEtc集中(0, 0).P(1) = 200.0
        Run("計算帳票作成ToolStripMenuItem_Click")
        ' 0.6 × 264 / 200 = 0.792.
        Assert.AreEqual(0.6 * 264 / 200, Syousa(0, 0).K1, 0.001)
        Assert.AreEqual(0, Syousa(0, 0).HNT)                                        '所要 1.2 を下回る
    End Sub

    <Test>
    Public Sub 杭式の計算で杭の解析結果と帳票が出る()
        杭式()
        Run("計算帳票作成ToolStripMenuItem_Click")
        ' Section inertia of the pipe: inner diameter 0.6 − 2 × 0.012 = 0.576, giving I ≈ 9.584e-4
        ' m⁴.
        Dim I As Double = Math.PI / 64 * (0.6 ^ 4 - 0.576 ^ 4)
        ' β = (kh·D / 4EI)^¼ with E = 2.0e8 kN/m². That is (6000 / 766 700)^¼ ≈ 0.297 per metre.
        Assert.AreEqual((10000 * 0.6 / (4 * 200000000.0 * I)) ^ 0.25, KuiDanmenCal(0, 0, 1).Beta(0).AveBeta, 0.0001)
        Assert.Greater(Kui結果一覧(0).HeAll.VCal, 0.0)
        With KuiDanmenCal(0, 0, 1)
            Assert.AreEqual(.地表面DL - .杭先端DL, .NeireL(0), 0.001)                       '根入れ長は地表面から杭先端まで
            Assert.Greater(.NeireL(0), 0.0)
        End With
        ' The pile reports are written to Kyo_PATH, not to Dir.
        For Each f As String In {"ECaseCN0.pdt", "GSiji.pdt", "Kuitou.pdt", "ZKekka.pdt", "ZZCheck.pdt"}
            Assert.IsTrue(System.IO.File.Exists(System.IO.Path.Combine(Kyo_PATH, f)), f)
        Next

        Kui.CalPtn = Hensu.CalKeisanType.Kokan_ShortC : Kui.KcInput(Kui.KcPtn) = 1000
        Dim shown = Run("計算帳票作成ToolStripMenuItem_Click")
        ' The notice window must come first, before the results window, for shown(0) to hold this
        ' text.
        StringAssert.StartsWith("突出があるため検討点の高さ位置を地表面に変更しました", shown(0))
        For Each f As String In {"ECaseCS0.pdt", "FNeire.pdt", "ZKekka.pdt"}
            Assert.IsTrue(System.IO.File.Exists(System.IO.Path.Combine(Kyo_PATH, f)), f)
        Next
        ' The earlier run's ECaseCN0.pdt is gone after the second calculation, so it is not left
        ' beside the new case report.
        Assert.IsFalse(System.IO.File.Exists(System.IO.Path.Combine(Kyo_PATH, "ECaseCN0.pdt")))
    End Sub

    ' 腐食前の杭重量を拒むのは杭諸元直接入力のとき (杭重量の入力値のときではない)
    <Test>
    Public Sub 腐食前の杭重量は杭諸元直接入力のときだけ拒まれる()
        杭式()
        ' The check depends only on KuiSyogen_InputSw. Here the pile-weight input switch is 1 and
        ' the message must not appear.
        Jo.SijiSw(1) = 1 : Kui.Siji_KuiWInputSw = 1 : Kui.Siji_KuiWAutoSW = 0
        Const Msg As String = "杭諸元直接入力では支持力の杭重量に腐食前は選択できません"
        Assert.IsFalse(String.Join("", Run("計算帳票作成ToolStripMenuItem_Click")).Contains(Msg))
        Kui.Siji_KuiWInputSw = 0 : KuiSyogen_InputSw = 1
        ' Only KuiSyogen_InputSw = 1 brings the message. Any window's text may hold it, so the
        ' list is joined before the search.
        Assert.IsTrue(String.Join("", Run("計算帳票作成ToolStripMenuItem_Click")).Contains(Msg))
    End Sub

    <Test>
    Public Sub 上部工用ファイル出力でCSVとIYKができる()
        杭式()
        Kui.KExportSw = 1
        Run("計算帳票作成ToolStripMenuItem_Click")
        ' The output files are Shift-JIS, so they are read with that encoding.
        Dim S As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim IYK() As String = System.IO.File.ReadAllLines(System.IO.Path.Combine(Dir, "試験.IYK"), S)
        Dim n As Integer = Array.IndexOf(IYK, "13,他外力集中H・永続")                 '法線直角方向の水平荷重：高さ 2.0 に 50kN
        ' Two lines after the heading come the load count and "height,load,..." — height 2, 50 kN.
        Assert.AreEqual({"1,集中荷重作用数", "2,50,0"}, {IYK(n + 2), IYK(n + 3)})
        Dim CSV() As String = System.IO.File.ReadAllLines(System.IO.Path.Combine(Dir, "試験.CSV"), S)
        Assert.AreEqual("▼検討ケースNo1【常時】", CSV(0))

        ' 他外力分布H① (項 21) の行はそのケースの P(16) で出る (P(15) は他集中⑤)
        KT_Cal.ini() : KT_Cal.CMMk(0, 21, 0) = 40.0
        ' Only case 0 is listed for export.
        KoYaExport(0).KNo = 0 : KoYaExport(1).KNo = -1
        ' Only load item 16 is switched on, so any distributed-load line must come from P(16).
        For k As Integer = 11 To 16 : Kento(0).P(k) = 0 : Next
        Kento(0).P(16) = 1
        Write_IYK_Para_Stream(System.IO.Path.Combine(Dir, "分布.CSV"))
        CollectionAssert.Contains(System.IO.File.ReadAllLines(System.IO.Path.Combine(Dir, "分布.CSV"), S), "他外力分布H①,40,0")
    End Sub

    <Test>
    Public Sub 結果表示は計算後にケースの結果を出しなければメッセージ()
        Run("計算帳票作成ToolStripMenuItem_Click")
        Dim shown = Run("結果表示ToolStripMenuItem_Click")
        Assert.AreEqual("計算結果", shown(0))
        ' The row shows sliding 3.168 / 1.200 OK, overturning 5.280 / 1.200 OK, and the base
        ' reaction 103.500.
        StringAssert.StartsWith("常時,海→,3.168,1.200,OK,5.280,1.200,OK,103.500", shown(1))
        ' With A_KEKKA.CAL removed from Kyo_PATH, the results window shows only its message. The
        ' returned list then holds just that text.
        System.IO.File.Delete(System.IO.Path.Combine(Kyo_PATH, "A_KEKKA.CAL"))
        Assert.AreEqual({"表示する計算結果がありません"}, Run("結果表示ToolStripMenuItem_Click"))
    End Sub

    <Test>
    Public Sub Bishop用出力ありで計算するとHqと2bが結果に入る()
        BishopOutSw = 1
        Run("計算帳票作成ToolStripMenuItem_Click")
        ' Row 4 of Syousa holds the Bishop values: K1 is the horizontal load, 50.
        Assert.AreEqual(50.0, Syousa(0, 4).K1, 0.001)                               '水平 50
        ' 2b' = 4 − 2 × 0.379 = 3.242, the same as 2 × 1.621.
        Assert.AreEqual(2 * 1.621, Syousa(0, 4).BB, 0.002)                          '2b' = B - 2e、合力位置 1.621
        ' q = 264 / 3.242 ≈ 81.4. The delta is wide because 1.621 is rounded.
        Assert.AreEqual(264 / (2 * 1.621), Syousa(0, 4).K2, 0.1)                     'q = ΣV / 2b'
    End Sub

    ' 杭頭剛結とヒンジを比べるとき、包絡の 1/β 点(地中部 Mmax)は絶対値の大きいケースのもの
    <Test>
    Public Sub 杭頭結合を比較すると包絡の地中部Mmaxは大きい方のケースから()
        杭式()
        Kui.杭頭比較Sw = 1
        Run("計算帳票作成ToolStripMenuItem_Click")
        With KuiDanmenCal(0, 0, 1)
            Dim M0 As Double = .MoSn_1m(0).MmaxMo(2), M1 As Double = .MoSn_1m(1).MmaxMo(2)
            ' Index 2 of MoSn_1m is the envelope. Index 0 and index 1 are the two pile-head cases
            ' being compared.
            Assert.AreEqual(1, .MoSn_1m(2).MmaxSw(2))
            Assert.AreEqual(If(Math.Abs(M0) < Math.Abs(M1), M1, M0), .MoSn_1m(2).MmaxMo(2), 0.000001)
            ' The envelope's level must match the DL entry at the index it records, so level and
            ' index stay paired.
            Assert.AreEqual(.MoSn_1m(2).MmaxDL(2), .MoSn_1m(2).DL(.MoSn_1m(2).MmaxNo(2)), 0.0001)
        End With
    End Sub

    ' 上部工用 IYK の法線平行方向：受働土圧は区間の最大値(30)、矢板式では平行方向の波圧を書かない
    <Test>
    Public Sub 上部工用IYKの法線平行方向は受働土圧の最大値と書いた荷重の数()
        杭式()
        Kui.KExportSw = 1
        Run("計算帳票作成ToolStripMenuItem_Click")
        KoYaExport(0).KNo = 0 : KoYaExport(1).KNo = -1
        Kento(0).P(5) = 1
        ' Two segments: -3 to -5 at 10 and -5 to -8 at 30.
        Kyo構造体.PZY(0, 5).ini(2) : Kyo構造体.PZY(0, 5).KN = 2
        Kyo構造体.PZY(0, 5).LU(0) = -3.0 : Kyo構造体.PZY(0, 5).LS(0) = -5.0 : Kyo構造体.PZY(0, 5).PU(0) = 10.0 : Kyo構造体.PZY(0, 5).PS(0) = 10.0
        Kyo構造体.PZY(0, 5).LU(1) = -5.0 : Kyo構造体.PZY(0, 5).LS(1) = -8.0 : Kyo構造体.PZY(0, 5).PU(1) = 30.0 : Kyo構造体.PZY(0, 5).PS(1) = 30.0
        Dim S As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim fn As String = System.IO.Path.Combine(Dir, "平行.IYK")
        Write_IYK_Stream(fn)
        Dim IYK() As String = System.IO.File.ReadAllLines(fn, S)
        ' LastIndexOf takes the later copy of the heading, which belongs to the parallel
        ' direction. Its value is written as -30, the larger of 10 and 30 with the sign reversed.
        StringAssert.StartsWith("0,-30,", IYK(Array.LastIndexOf(IYK, "11,受働土圧－常時") + 2))

        ' KisoPtn 2 selects the sheet-pile type, and P(7) switches on a load the parallel
        ' direction must leave out.
        Jo.KisoPtn = 2 : Kento(0).P(7) = 1 : Ha(0).Siki = 0
        Write_IYK_Stream(fn)
        IYK = System.IO.File.ReadAllLines(fn, S)
        Dim n As Integer = Array.IndexOf(IYK, "法線平行方向")
        ' The line after the heading is read as a count of 0, and the vertical-direction heading
        ' follows at once.
        Assert.AreEqual({"0", "鉛直方向"}, {IYK(n + 3), IYK(n + 4)})
    End Sub

    ' 杭分布荷重の点がすべて同じ高さなら、その列は荷重なしとして計算が終わる
    <Test>
    Public Sub 杭分布荷重の点が同じ高さだけでも計算が終わる()
        杭式()
        ' Two points at the same level -5.0 span no depth.
        Kui.CalPtn = Hensu.CalKeisanType.Haichi : Kento(0).P(22) = 1
        PEtc杭分布(0, 0).NP = 2
        PEtc杭分布(0, 0).L(0) = -5.0 : PEtc杭分布(0, 0).L(1) = -5.0
        PEtc杭分布(0, 0).P(0) = 10.0 : PEtc杭分布(0, 0).P(1) = 20.0
        Assert.AreEqual("計算結果", Run("計算帳票作成ToolStripMenuItem_Click")(0))
        ' Zero segments means the row was taken as carrying no load.
        Assert.AreEqual(0, Kyo構造体.PZY_for_MSVR(0, 0).KN)
    End Sub

    ' 道示H29(中掘り)の支持力では杭頭部の A_MSVResult の周面欄に周面 Rf が出る(先端 Rp との和ではない)
    <Test>
    Public Sub 道示H29の支持力で杭頭部の計算ファイルの周面欄は周面Rf()
        杭式()
        Jo.Kento方法 = 2 : Jo.SijiSw(1) = 1 : Kui.Siji_DasetuPtn = 5 : Kui.Siji_N1(0) = 30
        Run("計算帳票作成ToolStripMenuItem_Click")
        ' The file is read from Kyo_PATH.
        Dim L() As String = System.IO.File.ReadAllLines(System.IO.Path.Combine(Kyo_PATH, "A_MSVResult100.csv"), System.Text.Encoding.GetEncoding("Shift-JIS"))
        Dim Rf As Double = p_ru_uckm_nkbr(0, 0).ru(6)
        Assert.Greater(Rf, 0.0)
        ' Field 5 of the second line after the heading must equal Rf alone, formatted to three
        ' decimals.
        Assert.AreEqual(Format(Rf, "0.000"), L(Array.IndexOf(L, "##H29道路橋示方書諸元##") + 2).Split(","c)(5))
    End Sub
End Class
