<TestFixture>
Public Class HekitaiTest
    <SetUp>
    Public Sub Init()
        For i As Integer = 0 To 19
            Blk(i).ini()
        Next
        BlkNum = 0
        KPSw = 0
        Yo.Rendo = 0
        zx_min = 0 : zx_max = 800 : zy_min = 0 : zy_max = 600
    End Sub

    ' ブロックを frmBlock任意形状 の OK と同じ手順で登録する
    Private Sub AddBlk(ByVal k As Integer, ByVal c() As Double, ByVal gx As Double, ByVal gy As Double)
        Blk(k).ini()
        Blk(k).Bno = SearchBNo()
        Blk(k).GX = gx : Blk(k).GY = gy
        Blk(k).NP = c.Length \ 2
        For i As Integer = 0 To Blk(k).NP - 1
            Blk(k).P(i) = New System.Drawing.PointF(CSng(c(2 * i)), CSng(c(2 * i + 1)))
        Next
        Blk(k).UseFlg = 1
        BlkNum += 1
        MakeDXY(k)
    End Sub

    <Test>
    Public Sub AddedBlocksSetExtentsLevelsAndCheckPoints()
        Dim f As New frmTab壁体構成()
        f.Mk_Dan_xyminmax(0) : f.Mk_Dan_scl()
        Assert.Less(TenbaLv, -999)                       'ブロック無し
        AddBlk(0, {0, 0, 8, 0, 8, 1.5, 0, 1.5}, 0, -4)   '底版 A
        AddBlk(1, {0, 0, 3, 0, 3, 5, 0, 5}, 1, -2.5)     '壁 B
        f.Mk_Dan_xyminmax(0) : f.Mk_Dan_scl()
        Assert.AreEqual(1, Blk(1).Bno)
        Assert.AreEqual(1.5, Blk(1).BX, 0.000001)
        Assert.AreEqual(2.5, Blk(1).BY, 0.000001)
        Assert.AreEqual({0.0, 8.0, -4.0, 2.5}, {BlkXmin, BlkXmax, BlkYmin, BlkYmax})
        Assert.AreEqual(2.5, TenbaLv, 0.000001)
        Assert.AreEqual(-4.0, TeimenLv, 0.000001)
        Assert.AreEqual(8.0, TeimenB, 0.000001)
        Assert.AreEqual(New System.Drawing.PointF(0, -4), KP(0).PA)        '海側:最下段の左端
        Assert.AreEqual(New System.Drawing.PointF(8, -4), KP(1).PA)        '陸側:最下段の右端

        ' 手動の検討点は全表示でも変わらず、底面幅はそれから求める
        KPSw = 1
        KP(0).PA = New System.Drawing.PointF(-1, -4)
        f.ViewALL(0)
        Assert.AreEqual(-1.0F, KP(0).PA.X)
        Assert.AreEqual(9.0, TeimenB, 0.000001)
    End Sub

    ' 図面座標(x,y)を画面の PicMain で押して離す
    Private Sub Click(ByVal f As frmTab壁体構成, ByVal x As Double, ByVal y As Double, Optional ByVal b As MouseButtons = MouseButtons.Left)
        Dim NP As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim q As System.Drawing.PointF = CType(GetType(frmTab壁体構成).GetMethod("KzToGz", NP).Invoke(f, {x, y}), System.Drawing.PointF)
        Dim e As New MouseEventArgs(b, 1, CInt(q.X), CInt(q.Y), 0)
        GetType(Control).GetMethod("OnMouseDown", NP).Invoke(f.PicMain, {e})
        GetType(Control).GetMethod("OnMouseUp", NP).Invoke(f.PicMain, {e})
    End Sub

    <Test>
    Public Sub CopyModeCopiesTheChosenBlockFromBasePointToTarget()
        Dim f As New frmTab壁体構成()
        f.StartMode(17)                             '先に: メッセージを出す frmMain が作られる時にデータは初期化される
        AddBlk(0, {0, 0, 4, 0, 4, 3, 0, 3}, 0, 0)
        f.ViewALL(0)
        Click(f, 3.5, 2.5)                          'ブロックAを選択
        Click(f, 1, 1, MouseButtons.Right)          '選択時→複写基準点指定
        Click(f, 0, 0)                              '基準点(構成点)
        Click(f, 4, 0)                              '複写先(構成点)
        Assert.AreEqual(17, mb_MouseEditMode)
        Assert.AreEqual(2, BlkNum)
        Assert.AreEqual({1, 4.0, 0.0, 4.0}, {Blk(1).Bno, Blk(1).GX, Blk(1).GY, Blk(1).P(2).X})
    End Sub

    <Test>
    Public Sub ClickInsideAThinSlabPicksTheSlab()
        Dim f As New frmTab壁体構成()
        f.StartMode(14)
        AddBlk(0, {0, 0, 8, 0, 8, 0.4, 0, 0.4}, 0, -4)   '底版 A 厚さ0.4m
        AddBlk(1, {0, 0, 3, 0, 3, 5, 0, 5}, 1, -3.6)     '壁 B
        f.ViewALL(0)
        Click(f, 6.5, -3.8)
        Assert.AreEqual(15, mb_MouseEditMode)
        Assert.AreEqual({1, 0}, {Blk(0).Selected, Blk(1).Selected})
    End Sub

    <Test>
    Public Sub ToesFollowTheWallOnlyWhenLinked()
        Dim f As New frmTab壁体構成()
        AddBlk(0, {0, 0, 4, 0, 4, 3, 0, 3}, 2, -1)
        f.Mk_Dan_xyminmax(0)
        Assert.AreEqual({New System.Drawing.PointF(2, -1), New System.Drawing.PointF(6, -1)}, {Yo.PZen, Yo.PKou})
        Yo.Rendo = 1                                     '個別に編集する
        Blk(0).GX = 3
        f.Mk_Dan_xyminmax(0)
        Assert.AreEqual(6.0F, Yo.PKou.X)
    End Sub

    <Test>
    Public Sub DistributedLoadGridReadsNumberedRowsOnly()
        Dim g As New AEC_GRID()
        g.ColumnCount = 2
        g.RowCount = 4
        Dim vals(,) As String = {{"1", "0.5", "10"}, {"", "9", "9"}, {"3", "2.25", "-4.5"}, {"", "", ""}}
        For i As Integer = 0 To 3
            g.Rows(i).HeaderCell.Value = vals(i, 0)
            g.Rows(i).Cells(0).Value = vals(i, 1)
            g.Rows(i).Cells(1).Value = vals(i, 2)
        Next
        Dim d As New PEtc分布Para
        d.ini()
        d.NP = 7
        mdlTab移動関連.Get_Grid_他外力分布Hor杭分布(New TextBox With {.Text = "分布1"}, g, d)
        Assert.AreEqual("分布1", d.Name)
        Assert.AreEqual(3, d.NP)                          '最後の番号付き行 + 1
        Assert.AreEqual(0.5, d.L(0), 0.000001)
        Assert.AreEqual(10.0, d.P(0), 0.000001)
        Assert.AreEqual(0.0, d.L(1), 0.000001)            '番号の無い行は読まない
        Assert.AreEqual(-4.5, d.P(2), 0.000001)
    End Sub
End Class
