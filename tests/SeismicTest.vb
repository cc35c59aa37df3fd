''' <summary>
''' Drives frmShindo with waveform and spectrum files written into a temporary folder and checks the
''' values its handlers leave in Hensu.SindoSansyutu and Draw_SGraph. Call_ reaches the handlers,
''' which are private, through reflection. Put writes Shift-JIS input files into the folder that
''' Start creates once for the whole fixture. GravityWall loads one 10 m × 10 m block wall into the
''' shared module state and switches Kyo_PATH to the program folder, so the tools kept there are
''' found. Each test that uses GravityWall points Kyo_PATH back at the temporary folder at its end,
''' because later tests write their files there.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SeismicTest
    Private Dir As String

    <OneTimeSetUp>
    Public Sub Start()
        Dir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "SeismicTest")
        ' CreateDirectory does nothing when the folder is left from an earlier run, so old files
        ' may still be in it; Put overwrites any file it names.
        System.IO.Directory.CreateDirectory(Dir)
        Hensu.Kyo_PATH = Dir
        Hensu.SindoSansyutu.ini()
    End Sub

    <OneTimeTearDown>
    Public Sub Finish()
        ProgramSetUp.StartInTheProgramFolder()
    End Sub

    ''' <summary>
    ''' Writes each argument as one line in Shift-JIS, replacing any file of that name, and returns
    ''' the full path that the form methods take.
    ''' </summary>
    Private Function Put(ByVal Name As String, ByVal ParamArray Lines() As String) As String
        Dim p As String = System.IO.Path.Combine(Dir, Name)
        System.IO.File.WriteAllLines(p, Lines, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Return p
    End Function

    Private Function Call_(ByVal F As frmShindo, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        ' GetMethod searches only non-public instance methods, so Name must match exactly one such
        ' method of frmShindo. Args must fit that method's parameters in count and type. The
        ' method's return value comes back as Object, and it is Nothing for a Sub.
        Return GetType(frmShindo).GetMethod(Name, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(F, Args)
    End Function

    ' 重力式ケーソン 10m×10m(γ=24)、奥行 B=10m、底面 kv を入力、側面バネなし。プログラムのフォルダを返す
    Private Function GravityWall(ByVal kv As Double) As String
        ' Both Kyo_PATH and the current directory must point at the test output folder before the
        ' case file 組合せ.ini is read from it.
        Dim Prog As String = TestContext.CurrentContext.TestDirectory.TrimEnd("/"c, "\"c)
        Hensu.Kyo_PATH = Prog : ChDir(Prog)
        Dim Frm As frmMain = WindowsApplication1.My.MyProject.Forms.frmMain     'frmMain は作られるとき Syokika するので先に
        Hensu.Syokika()
        Open_検討ケースFile(0, Prog & "\組合せ.ini")
        ' Builds one block with four corners, unit weights TJ(0) and TJ(1) of 24 and GY of -8.
        ' P(0) stays as ini() leaves it, and P(1)–P(3) complete the square, so MakeDXY(0) runs
        ' only on the finished outline.
        Blk(0).ini() : Blk(0).TJ(0) = 24 : Blk(0).TJ(1) = 24 : Blk(0).GY = -8 : Blk(0).NP = 4 : Blk(0).UseFlg = 1 : BlkNum = 1
        Blk(0).P(1) = New Drawing.PointF(10, 0) : Blk(0).P(2) = New Drawing.PointF(10, 10) : Blk(0).P(3) = New Drawing.PointF(0, 10)
        MakeDXY(0)
        ' Sets two vertical lines, at x = 0 and x = 10, each running from 2 down to -8; they are
        ' set in Ds_p before Mk_Dan_xyminmax(0) is called.
        Ds_p(0).Clear() : Ds_p(0).AddRange({New Drawing.PointF(0, 2), New Drawing.PointF(0, -8)})
        Ds_p(1).Clear() : Ds_p(1).AddRange({New Drawing.PointF(10, 2), New Drawing.PointF(10, -8)})
        WindowsApplication1.My.MyProject.Forms.frmTab壁体構成.Mk_Dan_xyminmax(0)
        With Hensu.SindoSansyutu
            ' Sets depth and width to 10, nn to 1 and SBaneSw to 0. KhSw(0) is set to 1 and
            ' KhValue(0) holds the caller's kv, which is the only input the period tests vary.
            .DD = 10 : .BB = 10 : .nn = 1 : .KhNbai = 1 : .SBaneSw = 0 : .KhSw(0) = 1 : .KhValue(0) = kv
        End With
        Return Prog
    End Function

    <Test>
    Public Sub WaveformOfTheOtherFormIsRefusedAndTheRightOneBecomesWaveDat()
        ' The plain file has a title line and one value per line. The FLIP file has a different
        ' title and numbered rows with two columns.
        Dim Plain As String = Put("plain.txt", "照査用震度算出 出力波形", "12.5", "-30.25", "8.0")
        Dim Flip As String = Put("flip.txt", "FLIP OUTPUT", "   1,   0.00    12.5", "   2,   0.01   -30.25")
        Using F As New frmShindo
            Assert.AreEqual(0, F.Chk_File_wav(Plain))
            Assert.AreEqual(1, F.Chk_File_wav(Flip))      '②「照査用震度算出」(Tag 0) では形式違いで断る
            ' FileOpen_spc returns 0 for the accepted plain file. It leaves wave.dat in the
            ' temporary folder: a header line of its own, then the waveform values without the
            ' title line.
            Assert.AreEqual(0, Call_(F, "FileOpen_spc", 0, 1, Plain))
        End Using
        Dim w() As String = System.IO.File.ReadAllLines(System.IO.Path.Combine(Dir, "wave.dat"))
        Assert.AreEqual({"       0.01       0.40    1.00000", "12.5", "-30.25", "8.0"}, w)
    End Sub

    ' 固有周期の算定中に計算画面でキャンセルすると結果は捨てられる：算定済み(Cal_Fp=1)にはならず、OK で帳票へ進めない
    <Test>
    Public Sub CancelledPeriodCalculationIsNotMarkedAsComputed()
        ' Loads the wall with kv = 50000 and spectrum values at three periods; the next lines set
        ' the flags so that only the response spectrum counts as computed.
        GravityWall(50000)
        Dim spc As String = Put("spc.dat", "          3", "      0.100    100.000", "      1.000   1000.000", "      2.000    500.000")
        Using F As New frmShindo
            F.Show()
            Call_(F, "ReadFile_spc", spc)
            SindoSansyutu.Cal_Sp = 1 : SindoSansyutu.Cal_Fp = 0                '応答スペクトルの算定が済んだところ
            ' The handler presses Cancel as soon as the calculation form is shown, so the period
            ' calculation started by Btn_gm01_Click is abandoned before it finishes.
            AddHandler WindowsApplication1.My.MyProject.Forms.frmCalNow.Shown, Sub(s, e) DirectCast(s, frmCalNow).ButtonCancel.PerformClick()
            Call_(F, "Btn_gm01_Click", F, EventArgs.Empty)
            Assert.AreEqual(0, SindoSansyutu.Cal_Fp)
            Assert.IsFalse(F.Cmb_gm.Enabled)
        End Using
        Hensu.Kyo_PATH = Dir
    End Sub

    <Test>
    Public Sub SpectrumIsReadAtThePeriodOnTheLogLogCurve()
        ' Three points are given (the first line holds their count): (0.1 s, 100 Gal), (1 s, 1000
        ' Gal) and (2 s, 500 Gal).
        Put("spc.dat", "          3", "      0.100    100.000", "      1.000   1000.000", "      2.000    500.000")
        Using F As New frmShindo
            Call_(F, "ReadFile_spc", System.IO.Path.Combine(Dir, "spc.dat"))
        End Using
        Assert.AreEqual(3, Draw_SGraph.gzh.np)
        Dim Gal, Kh As Double
        ' On log-log axes, 0.1→1 s rises by the same factor as 100→1000 Gal, so Gal = 1000·T and
        ' 0.15 s gives 150. Between 1 and 2 s the value halves, so Gal = 1000/T and 1.5 s gives
        ' 666.67. At 5 s, past the last point, the test expects the 2 s value of 500. Kh is
        ' expected as Gal/980 at 150 Gal but as (Gal/980)^(1/3)/3 at 666.67 Gal.
        Draw_SGraph.Draw_Graph_Point_Cal_Only(0.15, Gal, Kh)
        Assert.AreEqual(150.0, Gal, 0.000001)
        Assert.AreEqual(150.0 / 980.0, Kh, 0.000001)
        Draw_SGraph.Draw_Graph_Point_Cal_Only(1.5, Gal, Kh)
        Assert.AreEqual(1000.0 / 1.5, Gal, 0.000001)
        Assert.AreEqual((1000.0 / 1.5 / 980.0) ^ (1 / 3) / 3, Kh, 0.000001)
        Draw_SGraph.Draw_Graph_Point_Cal_Only(5.0, Gal, Kh)
        Assert.AreEqual(500.0, Gal, 0.000001)
    End Sub

    ' 重力式ケーソン 10m×10m(γ=24)、奥行 B=10m、底面 kv=50000(入力)、ks=0.25kv、側面バネなし：
    ' 固有周期は kyohcal の自重と Pil_Create のバネ Kr=λkvDB から Ts=2π√(W/gKr)、震度はその Ts のスペクトル値から
    <Test>
    Public Sub NaturalPeriodAndSeismicCoefficientOfAGravityWall()
        Dim Prog As String = GravityWall(50000)
        Dim spc As String = Put("spc.dat", "          3", "      0.100    100.000", "      1.000   1000.000", "      2.000    500.000")
        Using F As New frmShindo
            F.Show()
            Call_(F, "ReadFile_spc", spc)
            Call_(F, "Btn_gm01_Click", F, EventArgs.Empty)
            ' Worked numbers: W = 24000, and Kr = 1,250,000 is a quarter of kv·D·B = 50000 × 10 ×
            ' 10. So Ts = 2π√(24000/(9.80665 × 1,250,000)) ≈ 0.278 s, inside 0.1–1 s. That gives
            ' Gal ≈ 278.0, Kh ≈ (0.2837)^(1/3)/3 ≈ 0.219, and "0.28" in Txt_gm04.
            Dim Ts As Double = 2 * Math.PI * Math.Sqrt(24000.0 / (9.80665 * 1250000.0))
            Assert.AreEqual(4, SindoSansyutu.KysCnt)                           '地震時ケース 海→/←陸 + 自重 海→/←陸
            Assert.AreEqual(1, SindoSansyutu.Cal_Fp)
            Assert.AreEqual(24000.0, SindoSansyutu.mdWr(0), 0.001)
            Assert.AreEqual(1250000.0, SindoSansyutu.mdKr(0), 0.01)
            Assert.AreEqual(Ts, SindoSansyutu.mdTs(0), 0.00001)
            Assert.AreEqual(1000.0 * Ts, SindoSansyutu.GalData(0), 0.01)      '0.1～1s は Gal=1000T
            Assert.AreEqual((1000.0 * Ts / 980.0) ^ (1 / 3) / 3, SindoSansyutu.SndData(0), 0.0001)
            Assert.AreEqual(Format(Ts, "##0.00"), F.Txt_gm04.Text)
        End Using
        Hensu.Kyo_PATH = Dir
    End Sub

    ' 地震時ケースを減らして開き直すと、自重の行が前のケース番号を引き継いでいた（自重0・固有周期0）
    <Test>
    Public Sub SelfWeightRowsStaySelfWeightAfterASeismicCaseIsDropped()
        Dim Prog As String = TestContext.CurrentContext.TestDirectory.TrimEnd("/"c, "\"c)
        Hensu.Kyo_PATH = Prog : ChDir(Prog)
        Dim Frm As frmMain = WindowsApplication1.My.MyProject.Forms.frmMain
        Hensu.Syokika()
        Open_検討ケースFile(0, Prog & "\組合せ.ini")
        ' Adds a third seismic case named 地震時2 by taking case 1's data. The first frmShindo builds
        ' its rows with that case; the second is opened after the case is switched off.
        Kento(2) = Kento(1) : Kento(2).Name = "地震時2"
        Using F As New frmShindo
            F.Show()
        End Using
        Kento(2).Sw = 0
        Using F As New frmShindo
            F.Show()
        End Using
        Assert.AreEqual(4, SindoSansyutu.KysCnt)
        ' With the seismic case dropped there are again four rows. The first two carry 1 and the
        ' self-weight rows carry -1, not a case number left over from the first opening.
        Assert.AreEqual({1.0, 1.0, -1.0, -1.0}, {SindoSansyutu.Notag(0), SindoSansyutu.Notag(1), SindoSansyutu.Notag(2), SindoSansyutu.Notag(3)})
        Hensu.Kyo_PATH = Dir
    End Sub

    ' 底面の硬い重力式(kv=1000000)は固有周期が 0.1s 未満：横軸は 0.01s から始まり、応答値の引出線は左の軸(x=800)まで届く
    <Test>
    Public Sub GalLeaderOfAShortPeriodReachesTheLeftAxis()
        ' kv = 1,000,000 is 20 times the earlier case. With Kr = λkvDB, Ts shrinks by √20, from
        ' 0.278 to about 0.062 s, below 0.1 s; so this spectrum also has a point at 0.01 s.
        Dim Prog As String = GravityWall(1000000)
        Dim spc As String = Put("spc.dat", "          3", "      0.010     10.000", "      0.100    100.000", "      1.000   1000.000")
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        ' Btn_OK_Click shows a modal form. This WinForms timer ticks on the UI thread inside that
        ' dialog's message loop and closes the first modal form it finds, so the click can return.
        AddHandler tm.Tick, Sub()
                                For Each fm As Form In Application.OpenForms
                                    If fm.Modal Then fm.Close() : Exit For
                                Next
                            End Sub
        Using F As New frmShindo
            F.Show()
            Call_(F, "ReadFile_spc", spc)
            SindoSansyutu.Cal_Sp = 1                                           '応答スペクトルの算定が済んだところ
            Call_(F, "Btn_gm01_Click", F, EventArgs.Empty)
            Assert.Less(SindoSansyutu.mdTs(SindoSansyutu.Cmb_Fpc), 0.1)
            tm.Start()
            Call_(F, "Btn_OK_Click", F, EventArgs.Empty)
            tm.Stop() : tm.Dispose()
        End Using
        Hensu.Kyo_PATH = Dir

        ' ZM_GRAPH.PZK in the program folder must hold exactly two lines ending in 0x0000ff. In
        ' the second, split on spaces, field 3 must be 800 and fields 2 and 4 must be equal.
        Dim Blue() As String = Array.FindAll(System.IO.File.ReadAllLines(Prog & "/ZM_GRAPH.PZK"), Function(z) z.EndsWith(" 0x0000ff"))
        Assert.AreEqual(2, Blue.Length)
        Dim p() As String = Blue(1).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Assert.AreEqual(800, CInt(p(3)))
        Assert.AreEqual(p(2), p(4))
    End Sub

    ' 減衰定数 1.00 では PirERES は spc.dat を書かない：前回(0.40)の spc.dat を今回のスペクトルとして読まず、メッセージを出して未算定に戻す
    <Test>
    Public Sub SpectrumThatTheToolDidNotWriteIsNotMarkedComputed()
        GravityWall(50000)                                                     'PirERES.exe のあるプログラムのフォルダで
        Put("wave.txt", "照査用震度算出 出力波形", "12.5", "-30.25", "8.0", "40.0")
        Dim Shown As New List(Of String)
        Using F As New frmShindo
            ' WST_FPATH points the waveform choice at the temporary folder holding wave.txt, while
            ' Kyo_PATH stays on the program folder for the external tool.
            F.WST_FPATH = Dir : F.Show()                                       '波形ファイルはテストのフォルダから
            F.Txt_gm00.Text = "0.40"
            応答(Function() Call_(F, "Btn_gm00_Click", F.Btn_gm00_1, EventArgs.Empty), Shown, "wave.txt")
            ' With damping 0.40 the spectrum counts as computed with 200 points, and only the file
            ' prompt was recorded.
            Assert.AreEqual({1, 200, 1}, {SindoSansyutu.Cal_Sp, Draw_SGraph.gzh.np, Shown.Count})    '波形ファイルの選択だけ
            F.Txt_gm00.Text = "1.00"
            応答(Function() Call_(F, "Btn_gm00_Click", F.Btn_gm00_1, EventArgs.Empty), Shown, "wave.txt")
            ' With 1.00 the two new entries are the file prompt and the message. The spectrum
            ' returns to not computed with no points, so the spc.dat written for 0.40 is not taken
            ' as this run's result.
            Assert.AreEqual({0, 0, 3}, {SindoSansyutu.Cal_Sp, Draw_SGraph.gzh.np, Shown.Count})      '波形ファイルの選択とメッセージ
            Assert.IsFalse(F.Btn_gm01.Enabled)                                 '③固有周期の算定 は押せない
        End Using
        Hensu.Kyo_PATH = Dir : Hensu.SindoSansyutu.ini()                        '減衰定数を初期値に戻す
    End Sub
End Class
