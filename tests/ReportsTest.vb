''' <summary>
''' Runs the report writers on globals set by hand, without the main window, and checks the .pdt,
''' .pfm and .pzk text files they write. SetUp makes a fresh temp folder, copies the test
''' directory's *.PFM templates into it and points Kyo_PATH there, because writers read templates
''' from that folder and write their output beside them. PileCases builds the section data most
''' tests share, Lines reads an output back in the program's file encoding, and TearDown restores
''' the program folder before deleting the temp one.
''' </summary>
<TestFixture>
Public Class ReportsTest
    Private Dir As String

    <SetUp>
    Public Sub SetUp()
        Dir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "ReportsTest" & Guid.NewGuid().ToString("N"))
        System.IO.Directory.CreateDirectory(Dir)
        ' K諸元表A.pfm is built from the copied K諸元表K.PFM, so the templates must be present before
        ' any writer runs.
        For Each f As String In System.IO.Directory.GetFiles(TestContext.CurrentContext.TestDirectory, "*.PFM")
            System.IO.File.Copy(f, System.IO.Path.Combine(Dir, System.IO.Path.GetFileName(f)))
        Next
        Hensu.Syokika()
        Kyo_PATH = Dir
        Kyo_FILE = System.IO.Path.Combine(Dir, "杭テスト.kyo")
        ' The check sheet prints CWMsg as warnings, so text left by an earlier test would appear
        ' in it.
        CWMsg = ""
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Kyo_PATH and the current directory go back to the program folder first. The temp folder
        ' is then no longer the working directory if a writer changed it, and later fixtures see
        ' the program folder.
        ProgramSetUp.StartInTheProgramFolder()
        System.IO.Directory.Delete(Dir, True)
    End Sub

    ' 1列の鋼管杭(φ600×12、港研方式C型)、杭頭+2.0、-5.0 までが突出部、以深2層。H=0 で根入れの検討は省略される。
    Private Sub PileCases(ByVal N As Integer)
        Jo.KisoPtn = 1 : Jo.Kento方法 = 0
        Kui.CalPtn = 3 : Kui.RetuN = 1 : Kui.KouzaiPtn = 0
        Kui.K_GaikeiValue(0) = 0.6 : Kui.K_Atusa1Value(0) = 0.012 : Kui.fnlKuiChou(0) = 25.0 : Kui.KuiKankaku(0) = 1.5
        KP(0).PA = New System.Drawing.PointF(0.0F, 2.0F)
        For i As Integer = 0 To 9
            ' Cases below N are switched on; names run ケース1 to ケース10.
            Kento(i).Sw = If(i < N, 1, 0)
            Kento(i).Name = "ケース" & (i + 1)
            ' c = 0 and c = 1 hold two copies of the sections; their areas differ by 0.0007 m².
            For c As Integer = 0 To 1
                KuiDanmenCal(i, 0, c).ini(3)
                ' Levels 2, -5, -12 and -23 give three sections of 7, 7 and 11 m.
                Dim Lv() As Double = {2.0, -5.0, -12.0, -23.0}
                For j As Integer = 0 To 2
                    With KuiDanmenCal(i, 0, c)
                        .Lv上限(j) = Lv(j) : .Lv下限(j) = Lv(j + 1) : .l(j) = Lv(j) - Lv(j + 1)
                        ' Section 0 is the protruding part with Kh 0. The two layers below get Kh
                        ' 10 and 20, printed as "2層 Kh=10.0" and "3層 Kh=20.0".
                        .DosouFlg(j) = If(j = 0, 0, 1) : .Khk(j) = If(j = 0, 0, 10.0 * j)
                        ' In cm units these print as 221.7 cm², 95843 cm⁴ and 3195 cm³ in rows 06
                        ' to 08.
                        .a(j) = 0.022167 - c * 0.0007 : .I_(j) = 0.00095843 : .Zz(j) = 0.0031948 : .d(j) = 0.6
                    End With
                Next
            Next
        Next
    End Sub

    Private Function Lines(ByVal f As String) As String()
        ' FileIOEncoding is the encoding the writers use, so it is used to read the files back.
        Return System.IO.File.ReadAllLines(System.IO.Path.Combine(Dir, f), WindowsApplication1.FileIOEncoding())
    End Function

    <Test>
    Public Sub PileCaseReportStartsWithThePileCalculationSection()
        PileCases(1)
        Call PrnCSチャン.Prn検討ケース毎の算定CS()

        Dim L() As String = Lines("ECaseCS0.pdt")
        Assert.AreEqual("杭の算定[ケース1]", L(0))
        CollectionAssert.IsSubsetOf({"$N0 ---杭の算定---", "$M0 杭の算定[ケース1]", "$M1 検討条件", "$0  K諸元表A.pfm",
                                     "00  1列目", "01  600.0", "02  12.0", "03  SKK400", "04  25.000", "06  221.7", "07  95843", "08  3195", "09  200.0",
                                     "$N1 検討条件図", "$0                  PK図0.pzk", "00  水平力が作用しないため、", "$M1 杭応力の算定"}, L)
        ' 検討条件は根入れ長の算定より前
        Assert.Less(Array.IndexOf(L, "$N1 検討条件図"), Array.IndexOf(L, "$M1 根入れ長及び変位量の算定"))
        ' 諸元表の書式は鋼管杭・継手なしの10行、1列に K諸元表K.PFM を追記したもの
        Dim S As System.Text.Encoding = WindowsApplication1.FileIOEncoding()
        Dim Pfm() As String = System.IO.File.ReadAllLines(System.IO.Path.Combine(Dir, "K諸元表A.pfm"), S)
        ' The second line's first field is the row count: 10 here, 16 once a joint adds rows.
        Assert.AreEqual("10,3,0,0", Pfm(1))
        Assert.IsTrue(System.IO.File.ReadAllText(System.IO.Path.Combine(Dir, "K諸元表A.pfm"), S).EndsWith(System.IO.File.ReadAllText(System.IO.Path.Combine(Dir, "K諸元表K.PFM"), S)))
        Dim Zu() As String = Lines("PK図0.pzk")
        Assert.AreEqual("検討条件図", Zu(0))
        CollectionAssert.Contains(Zu, "2層 Kh=10.0")
        CollectionAssert.Contains(Zu, "3層 Kh=20.0")
        CollectionAssert.Contains(Zu, "-23.000")
    End Sub

    <Test>
    Public Sub OnlyTheFirstCaseCarriesTheChapterHeading()
        PileCases(2)
        Call PrnCSチャン.Prn検討ケース毎の算定CS()

        CollectionAssert.Contains(Lines("ECaseCS0.pdt"), "$N0 ---杭の算定---")
        Dim L() As String = Lines("ECaseCS1.pdt")
        CollectionAssert.DoesNotContain(L, "$N0 ---杭の算定---")
        ' A later case goes straight from its title to L1.pfm.
        Assert.AreEqual("$1  L1.pfm", L(Array.IndexOf(L, "$M0 杭の算定[ケース2]") + 1))
    End Sub

    <Test>
    Public Sub EmbedmentSummaryFollowsTheCaseReports()
        PileCases(1)
        ' Length 10 is set for c = 1, the copy the summary reads. c = 0 is given 6 so a mix-up
        ' would show.
        KuiDanmenCal(0, 0, 0).CS(0).len = 6.0 : KuiDanmenCal(0, 0, 1).CS(0).len = 10.0
        KuiDanmenCal(0, 0, 1).NeireL(0) = 8.0
        Call PrnCSチャン.Prn検討ケース毎の算定CS()

        Dim L() As String = Lines("FNeire.pdt")
        Assert.AreEqual("根入れ部の検討", L(0))
        ' Embedment 8.000 is below the required 10.000, so the verdict is OUT.
        CollectionAssert.IsSubsetOf({"00  ケース1", "01  8.000", "02  10.000", "03  OUT"}, L)
    End Sub

    <Test>
    Public Sub JointRowsGoIntoTheSpecTableWithTheLowerSection()
        PileCases(1)
        Kui.KuiPtn2(0) = 1 : Kui.Tugiteiti(0) = 14.0 : Kui.K_Atusa2Value(0) = 0.009
        KuiDanmenCal(0, 0, 0).TugiTeFlg(2) = 1
        ' 0.016709 m² prints as 167.1 in row 13; the 0.009 thickness prints as 9.0 in row 12.
        KuiDanmenCal(0, 0, 0).a(2) = 0.016709
        Call PrnCSチャン.Prn検討ケース毎の算定CS()

        CollectionAssert.IsSubsetOf({"10  14.000", "11  SKK490", "12  9.0", "13  167.1"}, Lines("ECaseCS0.pdt"))
        Assert.AreEqual("16,3,0,0", System.IO.File.ReadAllLines(System.IO.Path.Combine(Dir, "K諸元表A.pfm"), WindowsApplication1.FileIOEncoding())(1))
    End Sub

    <Test>
    Public Sub SheetPileReportEndsItsConditionsWithTheFigureOfTheWall()
        PileCases(1)
        Jo.KisoPtn = 2
        Yaita.Keisiki = 2 : Yaita.Y_TugiteInput = 5 : Yaita.Umitankyori = 3.0 : Yaita.YaitaChou = 20.0
        KuiDanmenFBf(0, 0).ini(3)
        Call PrnCSチャン.Prn検討ケース毎の算定CS_矢板()

        Dim L() As String = Lines("ECaseCS0.pdt")
        Assert.AreEqual("$0                  PK図0.pzk", L(Array.IndexOf(L, "$N1 検討条件図") + 1))
        ' 矢板は1本、天端 +2.000(y=1300)から長さ20m、海側距離 3.0 の位置に鉛直に描く
        Dim Zu() As String = Lines("PK図0.pzk")
        ' The wall is the only line at y 1300 ending in " 0 3".
        Dim Wall() As String = Array.FindAll(Zu, Function(z) z.EndsWith(" 0 3") AndAlso z.Contains(" 1300 "))
        Assert.AreEqual(1, Wall.Length)
        Dim p() As String = Wall(0).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        ' Equal x at both ends means the line is vertical.
        Assert.AreEqual(p(1), p(3))
        ' 1300 + 20 × 4700 / 25 = 1300 + 3760 = 5060.
        Assert.AreEqual(1300 + CInt(20.0 * 4700 / 25.0), CInt(p(4)))
    End Sub

    <Test>
    Public Sub CheckSheetListsTheVerdictsAndTheWarnings()
        Jo.KisoPtn = 0
        For i As Integer = 1 To 9
            Kento(i).Sw = 0
        Next
        Kento(0).Name = "常時"
        Syousa(0, 0).K1 = 1.35 : Syousa(0, 0).AN = 1.2 : Syousa(0, 0).HNT = 1
        Syousa(0, 1).K1 = 0.8 : Syousa(0, 1).AN = 1.2 : Syousa(0, 1).HNT = 0
        ' HNT 2 is printed as "--".
        Syousa(0, 3).HNT = 2
        CWMsg = "検討ケース1【支持力:先端N>50のN値を50としました】" & ControlChars.CrLf
        PrnCheckSheet.WriteCheckSheet()

        Dim L() As String = Lines("ZZCheck.pdt")
        Assert.AreEqual("チェックシート", L(0))
        Dim J As String = String.Join(vbLf, L)
        StringAssert.Contains("$M1 [常時]", J)
        StringAssert.IsMatch("00  滑動 +1\.350 +1\.200  OK", J)
        ' 0.8 below 1.2 with HNT 0 prints OUT.
        StringAssert.IsMatch("00  転倒 +0\.800 +1\.200  OUT", J)
        StringAssert.IsMatch("00  支持力 .*  --", J)
        StringAssert.Contains("00  検討ケース1【支持力:先端N>50のN値を50としました】", J)

        Jo.KisoPtn = 1 : Jo.SijiSw(1) = 0 : Kui.KT_RootSw = 0
        ' The stress check fails (Hnt 0), while displacement 3.2 against 5.0 passes.
        Kui結果一覧(0).OuAll.Hnt = 0 : Kui結果一覧(0).HeAll.VCal = 3.2 : Kui結果一覧(0).HeAll.VKyo = 5.0 : Kui結果一覧(0).HeAll.Hnt = 1
        PrnCheckSheet.WriteCheckSheet()
        J = String.Join(vbLf, Lines("ZZCheck.pdt"))
        StringAssert.IsMatch("00  応力度 +OUT", J)
        StringAssert.IsMatch("00  変位量\(cm\) +3\.200 +5\.000  OK", J)
        ' Removing the warning prefix leaves no 支持力 row once SijiSw(1) is 0.
        StringAssert.DoesNotContain("支持力 ", J.Replace("【支持力:", ""))
        StringAssert.DoesNotContain("杭頭部", J)
    End Sub

    ' フレーム計算(仮想固定点法なし)でも継手位置≧1/2Mmax の照査が一覧に載る
    <Test>
    Public Sub JointPositionCheckIsListedForTheFrameMethod()
        PileCases(1)
        Kui.CalPtn = 1 : Kui.仮想固定点法Sw = 0 : Kui.TugiMmax2Sw = 1 : Kui.KuiPtn2(0) = 1 : Kui.Tugiteiti(0) = 14.0
        ' The check row shows the joint level 14.000 against this 10.000, and Hnt 1 prints OK.
        KuiDanmenCal(0, 0, 1).MoSn_1m(0).Mmax1_2KL = 10.0 : KuiDanmenCal(0, 0, 1).MoSn_1m(0).Mmax1_2Hnt = 1
        PrnKui.PrnKui結果一覧()

        Dim L() As String = Lines("ZKekka.pdt")
        Dim At As Integer = Array.IndexOf(L, "00  ◇継手位置≧1/2Mmax")
        Assert.GreaterOrEqual(At, 0)
        ' The rows are searched only in the nine lines from the heading on, so they must belong to
        ' that block.
        CollectionAssert.IsSubsetOf({"02  14.000(m)", "04  10.000(m)", "03  ≧", "05  OK"}, L.Skip(At).Take(9).ToArray())
    End Sub

    ' 許容応力度法の杭頭部：状態ごとの σsa は 09、10、11 番に入る
    <Test>
    Public Sub AllowableSteelStressOfEachStateGoesToItsTwoDigitField()
        PileCases(1)
        KT_Cal.ini()
        ' The values are printed with two decimals into fields 09 to 11.
        KT_Cal.Zsa(0) = 140.0 : KT_Cal.Zsa(1) = 210.0 : KT_Cal.Zsa(2) = 210.5
        Prn杭頭部の結合計算.Prn杭頭部()

        Dim L() As String = Lines("Kuitou.pdt")
        Dim At As Integer = Array.IndexOf(L, "$0  KT_許容値H.PFM")
        Assert.GreaterOrEqual(At, 0)
        ' Only the 13 lines from the template marker are searched.
        CollectionAssert.IsSubsetOf({"09  140.00", "10  210.00", "11  210.50"}, L.Skip(At).Take(13).ToArray())
    End Sub

    ' 深部で 0 に減衰するモーメントでも、補間点を挟む2点が 0 でなければ値は 0 にならない
    <Test>
    Public Sub InterpolationBetweenNonzeroSamplesIsNotZeroedByALaterZeroTail()
        Dim ay As Double
        ' Return code 0 is expected. The cubic through the four points at t = 0.5 gives the
        ' weights 0.3125 and 0.9375 on the first two, so 3 × 0.3125 + 1 × 0.9375 = 1.875.
        Assert.AreEqual(0, Mdlモーメント変位図.jcal_Ragranju(4, {10.0, 11.0, 12.0, 13.0}, {3.0, 1.0, 0.0, 0.0}, 10.5, ay))
        Assert.AreEqual(1.875, ay, 0.000001)
    End Sub

    ' 部分係数法(H30)・振動機+鋼管杭：周面抵抗力の式(007E)も H19 と同じく載る
    <Test>
    Public Sub ShaftResistanceSheetOfTheVibroHammerPileIsPrintedForMethod2()
        PileCases(1)
        Jo.Kento方法 = 2 : Kui.Siji_DasetuPtn = 6
        PrnKui.Prn支持力()

        Dim L() As String = Lines("GSiji.pdt")
        ' The shaft-resistance template must come directly after its heading.
        Assert.AreEqual("$0  PS式007EK.PFM", L(Array.IndexOf(L, "$M2 杭の周面抵抗力") + 1))
    End Sub
End Class
