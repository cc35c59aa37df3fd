''' <summary>
''' Loads hand-made gravity-wall results into the globals and opens the results window and the
''' Bishop export form directly, checking grid cells, labels, pixel counts of the drawing and the
''' SDW file written. 重力式の結果 switches on only cases 0 and 2, so grid row 1 stays empty and case
''' stepping goes from No-1 straight to No-3. Several tests then switch to a pile foundation on top
''' of the same data, and 壁体の画素数 gives a size measure for the drawn wall.
''' </summary>
<TestFixture>
Public Class ResultsTest
    '重力式の2ケース(No-1 海→, No-3 ←陸)の計算結果を Read_CFile_重力式 と同じ初期化のあとに入れる
    Private Sub 重力式の結果()
        Hensu.Syokika()
        For i As Integer = 0 To 9
            For j As Integer = 0 To 40
                ' Each load slot of all ten cases is cleared, with Plk typed 2, so only the loads
                ' set below appear in the figures.
                Kyo構造体.PZY(i, j).ini(0)
                Kyo構造体.PP(i, j).ini()
                For k As Integer = 0 To 20
                    Kyo構造体.Plk(i, j, k).ini()
                    Kyo構造体.Plk(i, j, k).Type = 2
                Next
            Next
            For j As Integer = 0 To 4
                Kyo構造体.Syousa(i, j).ini()
            Next
            Hensu.Kento(i).Sw = 0
        Next
        Hensu.Jo.KisoPtn = 0
        Hensu.Blk(0).UseFlg = 1
        Hensu.Blk(0).NP = 4
        Hensu.Blk(0).P(0) = New System.Drawing.PointF(0, 0)
        Hensu.Blk(0).P(1) = New System.Drawing.PointF(4, 0)
        Hensu.Blk(0).P(2) = New System.Drawing.PointF(4, 2)
        Hensu.Blk(0).P(3) = New System.Drawing.PointF(0, 2)
        ' Cases 0 and 2 get the same active earth pressure and differ only in name and direction.
        For Each c As Integer In {0, 2}
            Hensu.Kento(c).Sw = 1
            Hensu.Kento(c).P(3) = 1                              '主働土圧 20kN/m2 (天端0 → 底面20). 荷重図は壁体の左に幅8で描かれる
            Kyo構造体.PZY(c, 3).ini(1)
            Kyo構造体.PZY(c, 3).KN = 1
            ' One segment from the top at level 2 (0 kN/m²) down to level 0 (20 kN/m²).
            Kyo構造体.PZY(c, 3).LU(0) = 2 : Kyo構造体.PZY(c, 3).PU(0) = 0
            Kyo構造体.PZY(c, 3).LS(0) = 0 : Kyo構造体.PZY(c, 3).PS(0) = 20
        Next
        Hensu.Kento(0).Name = "常時" : Hensu.Kento(0).Hou = 0
        Hensu.Kento(2).Name = "地震時" : Hensu.Kento(2).Hou = 1
        ' 1.234 against 1.2 passes sliding. 1.1 below 1.2 with HNT 0 fails overturning.
        Kyo構造体.Syousa(0, 0).K1 = 1.234 : Kyo構造体.Syousa(0, 0).AN = 1.2 : Kyo構造体.Syousa(0, 0).HNT = 1   '滑動
        Kyo構造体.Syousa(0, 1).K1 = 1.1 : Kyo構造体.Syousa(0, 1).AN = 1.2 : Kyo構造体.Syousa(0, 1).HNT = 0     '転倒
        Kyo構造体.Syousa(2, 2).K1 = 150.5 : Kyo構造体.Syousa(2, 2).K2 = 20.25 : Kyo構造体.Syousa(2, 2).HNT = 1 '底面反力
        Kyo構造体.Syousa(0, 4).K1 = 50 : Kyo構造体.Syousa(0, 4).K2 = 100 : Kyo構造体.Syousa(0, 4).BB = 3      'Bishop H, q, 2b'
    End Sub

    Private Function 壁体の画素数(ByVal f As frm結果表示統一版) As Integer
        ' Every pixel that is exactly DimGray is counted, giving a size measure of the wall as
        ' drawn.
        Using bmp As New System.Drawing.Bitmap(f.PicKekka.Width, f.PicKekka.Height)
            f.PicKekka.DrawToBitmap(bmp, New System.Drawing.Rectangle(0, 0, bmp.Width, bmp.Height))
            Dim n As Integer = 0
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    If bmp.GetPixel(x, y).ToArgb() = System.Drawing.Color.DimGray.ToArgb() Then n += 1
                Next
            Next
            Return n
        End Using
    End Function

    <Test>
    Public Sub 一覧に各ケースの滑動転倒底面反力が出る()
        重力式の結果()
        Using f As New frm結果表示統一版
            f.Show()
            Assert.AreEqual("常時", f.AeC_GRID重全1.Rows(0).Cells(0).Value)
            Assert.AreEqual("海→", f.AeC_GRID重全1.Rows(0).Cells(1).Value)
            Assert.AreEqual("1.234", f.AeC_GRID重全1.Rows(0).Cells(2).Value)
            Assert.AreEqual("OK", f.AeC_GRID重全1.Rows(0).Cells(4).Value)
            ' Cells 2 to 4 are sliding and cells 5 to 7 overturning, so cell 7 is overturning's
            ' OUT.
            Assert.AreEqual("OUT", f.AeC_GRID重全1.Rows(0).Cells(7).Value)
            Assert.AreEqual("地震時", f.AeC_GRID重全1.Rows(2).Cells(0).Value)
            Assert.AreEqual("150.500", f.AeC_GRID重全1.Rows(2).Cells(8).Value)
            Assert.AreEqual("20.250", f.AeC_GRID重全1.Rows(2).Cells(9).Value)
            ' Case 1 is off, so its row has no values.
            Assert.IsNull(f.AeC_GRID重全1.Rows(1).Cells(0).Value)
            Assert.AreEqual("50.000", f.AecGRID_Bishop.Rows(0).Cells(1).Value)
        End Using
    End Sub

    <Test>
    Public Sub ダイアログで開くとケース切替パネルが窓の中にある()
        重力式の結果()
        Using f As New frm結果表示統一版
            Dim 枠 As System.Drawing.Rectangle
            AddHandler f.Shown, Sub()
                                    f.TabControl計算結果統一版.SelectedTab = f.TabPage共荷重図
                                    枠 = f.RectangleToClient(f.Panelケース切替.RectangleToScreen(f.Panelケース切替.ClientRectangle))
                                    f.Close()
                                End Sub
            f.ShowDialog()
            ' ShowDialog returns only after the Shown handler closes the form, so 枠 is set by
            ' then.
            Assert.IsTrue(f.ClientRectangle.Contains(枠), 枠.ToString() & " / " & f.ClientRectangle.ToString())
        End Using
    End Sub

    <Test>
    Public Sub 荷重図を描き堤体全表示で壁体が大きくなり次のケースへ進む()
        重力式の結果()
        Using f As New frm結果表示統一版
            f.Show()
            f.TabControl計算結果統一版.SelectedTab = f.TabPage共荷重図
            Dim 全体 As Integer = 壁体の画素数(f)
            Assert.Greater(全体, 0)
            f.Btn堤体全表示.PerformClick()
            ' Zooming to the whole wall body must draw more DimGray pixels than the full view.
            Assert.Greater(壁体の画素数(f), 全体)
            f.Btn全表示.PerformClick()
            ' Going back to the full view must restore the exact pixel count.
            Assert.AreEqual(全体, 壁体の画素数(f))

            Assert.AreEqual("No-1", f.Label149.Text)
            f.Button4.PerformClick()
            Assert.AreEqual("No-3", f.Label149.Text)
            Assert.AreEqual("地震時", f.Label検討ケース名称.Text)
            Assert.AreEqual("←陸", f.Label15.Text)
            ' Stepping past the last case leaves it on No-3.
            f.Button4.PerformClick()
            Assert.AreEqual("No-3", f.Label149.Text)
            f.Button5.PerformClick()
            Assert.AreEqual("No-1", f.Label149.Text)
        End Using
    End Sub

    <Test>
    Public Sub Bishopデータ作成で入力値からSDWファイルを書く()
        重力式の結果()
        Hensu.Kyo_DATA_PATH = System.IO.Path.GetTempPath()
        Hensu.Kyo_FILE = "結果表示試験" & Guid.NewGuid().ToString("N") & ".kyo"
        Dim SDW As String = System.IO.Path.Combine(Hensu.Kyo_DATA_PATH, System.IO.Path.GetFileNameWithoutExtension(Hensu.Kyo_FILE) & ".SDW")
        ' The two points and TeimenB = 4 give the ends of the wall body used for the slope points.
        Hensu.KP(0).PA = New System.Drawing.PointF(0, 0)
        Hensu.KP(1).PA = New System.Drawing.PointF(4, 0)
        Hensu.TeimenLv = 0 : Hensu.TeimenB = 4
        Try
            Using f As New frmBishop出力
                f.SDWOut.ini()
                f.Show()
                Assert.AreEqual("50.000", f.GardeniaGRID_Bishop.Rows(0).Cells(1).Value)
                f.TxtSuteTop0.Text = "0" : f.TxtSuteBtm0.Text = "-3" : f.TxtNoriB0.Text = "2" : f.TxtNoriKo0.Text = "2"
                f.TxtSuteTop1.Text = "0" : f.TxtSuteBtm1.Text = "-3" : f.TxtNoriB1.Text = "1" : f.TxtNoriKo1.Text = "2"
                f.TxtNeBlkB1.Text = "1.5" : f.TxtNeBlkH1.Text = "1"
                f.TxtFai0.Text = "30"
                f.BtnWriteBishopData.PerformClick()
            End Using
            Dim L() As String = System.IO.File.ReadAllLines(SDW, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Assert.AreEqual("斜面安定検討６用Bishopデータ,2", L(0))
            '根固ブロックのない海側は堤体端・捨石天端・ブロック端が1点に、陸側は堤体端と捨石天端が1点になる
            Dim i As Integer = Array.FindIndex(L, Function(t) t.EndsWith(",座標点数"))
            Assert.AreEqual("9,座標点数", L(i))
            CollectionAssert.Contains(L, "2,-2.000,0.000")                      '海側の法肩
            ' -2 − 3 × 2 = -8: the slope runs 3 m down at a gradient of 2 from the shoulder at -2.
            CollectionAssert.Contains(L, "3,-8.000,-3.000")                     '海側の法尻 (-2 - 3×2)
            Assert.IsTrue(Array.Exists(L, Function(t) t.StartsWith("9,線分数")))
            CollectionAssert.Contains(L, "1,基礎捨石,30.000,18.000,20.000,10.000,20.000,0.000")
            ' q = 22.6 × block height 1.
            CollectionAssert.Contains(L, "2,22.600,4.000,5.500,0.000")          '陸側の根固ブロック q=22.6×1
            Dim C() As String = Array.Find(L, Function(t) t.StartsWith("1,常時,")).Split(","c)
            '海→ は陸側の端(X=4)から 2b'=3 を載荷し、試行円弧は X=1 と陸側の法尻(12.5,-3)を通る
            Assert.AreEqual("海→,50.000,100.000,3.000,1.000,4.000,0.000", String.Join(",", C, 2, 7))
            Dim Mx As Double = CDbl(C(9)), My As Double = CDbl(C(10)), R As Double = CDbl(C(11))
            ' The circle's radius must reach the land-side toe (12.5, -3) to within 0.002.
            Assert.AreEqual(R, Math.Sqrt((12.5 - Mx) ^ 2 + (-3 - My) ^ 2), 0.002)
            Assert.AreEqual(9.625, Mx, 0.001)
        Finally
            ' The SDW file is deleted even when an assertion fails, since it was written to the
            ' shared temp folder.
            System.IO.File.Delete(SDW)
        End Try
    End Sub

    <Test>
    Public Sub 杭の一覧はチャン式で杭頭からの高さhを見出しh_mで出す()
        重力式の結果()
        Hensu.Jo.KisoPtn = 1 : Hensu.Jo.SijiSw(1) = 0
        Hensu.Kui.RetuN = 1 : Hensu.Kui.KT_RootSw = 0 : Hensu.Kui.TugiMmax2Sw = 0 : Hensu.FuKekka.MainSw = 0
        ' With Kokan_ShortC, column 12 holds the height h of KuiY, printed as 2.500.
        Hensu.Kui.CalPtn = Hensu.CalKeisanType.Kokan_ShortC
        For Each c As Integer In {0, 2}
            Kui結果一覧(c).Ou1Num(0) = 1
            Hensu.Kento(c).KuiM(0) = 528 : Hensu.Kento(c).KuiY(0) = 2.5
        Next
        Using f As New frm結果表示統一版
            f.Show()
            Assert.AreEqual("2.500", f.AeC_GRID結果一覧杭基礎.Rows(0).Cells(12).Value)
            Assert.AreEqual("h(m)", f.Label110.Text)                        '列12の見出し
            Assert.AreEqual("q (kN/m2)", f.Label43.Text)                    'Bishop の見出しはそのまま
        End Using
    End Sub

    <Test>
    Public Sub フレーム計算で仮想固定点法なしならケース切替で継手位置の判定を出す()
        重力式の結果()
        Hensu.Jo.KisoPtn = 1 : Hensu.Jo.SijiSw(1) = 0
        Hensu.Kui.RetuN = 1 : Hensu.Kui.KT_RootSw = 0 : Hensu.FuKekka.MainSw = 0 : Hensu.Kui.KuiPtn2(0) = 0
        Hensu.Kui.CalPtn = Hensu.CalKeisanType.Haichi : Hensu.Kui.仮想固定点法Sw = 0 : Hensu.Kui.TugiMmax2Sw = 1
        For Each c As Integer In {0, 2}
            Kui結果一覧(c).Ou1Num(0) = 1
            Kui結果一覧(c).Mmax1_21(0).VCal = 12.5
            ' Case 2 has 12.5 against 14.75 and Hnt 0, so after stepping to No-3 its row must show
            ' 14.750 and OUT.
            Kui結果一覧(c).Mmax1_21(0).VKyo = If(c = 0, 8.25, 14.75)
            Kui結果一覧(c).Mmax1_21(0).Hnt = If(c = 0, 1, 0)
        Next
        Using f As New frm結果表示統一版
            f.Show()
            f.TabControl計算結果統一版.SelectedTab = f.TabPage共荷重図
            ' Stepping the case refills the joint-position grid for the new case.
            f.Button4.PerformClick()
            Assert.AreEqual("No-3", f.Label149.Text)
            Assert.AreEqual(1, f.AeC_GRIDMmax1_2結果.RowCount)
            Assert.AreEqual("14.750", f.AeC_GRIDMmax1_2結果.Rows(0).Cells(3).Value)
            Assert.AreEqual("OUT", f.AeC_GRIDMmax1_2結果.Rows(0).Cells(4).Value)
        End Using
    End Sub
End Class
