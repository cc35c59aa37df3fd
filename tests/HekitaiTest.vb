<TestFixture>
Public Class HekitaiTest
    <SetUp>
    Public Sub Init()
        For i As Integer = 0 To 19
            Blk(i).ini()
        Next
        BlkNum = 0
        KPSw = 0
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
