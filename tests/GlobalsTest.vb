<TestFixture>
Public Class GlobalsTest
    <Test>
    Public Sub FunMarumeRoundsHalfAwayFromZeroOnTheUnit()
        Assert.AreEqual(2.68, Marume.funMarume(2.675, 0.01, 0), 0.000000000001)
        Assert.AreEqual(0.13, Marume.funMarume(0.125, 0.01, 0), 0.000000000001)
        Assert.AreEqual(1.234, Marume.funMarume(1.2344, HensuC.KETA3, 0), 0.000000000001)
        Assert.AreEqual(3.0, Marume.funMarume(2.5, 1, 0))
        Assert.AreEqual(-3.0, Marume.funMarume(-2.5, 1, 0))
        Assert.AreEqual(-24.696, Marume.funMarume(-24.69615, 0.001, 0), 0.000000000001)
        Assert.IsNaN(Marume.funMarume(Double.NaN, 0.000001, 0))
    End Sub

    <Test>
    Public Sub SyokikaDataWrittenAndReadBackIsTheSame()
        Dim f1 As String = System.IO.Path.GetTempFileName()
        Dim f2 As String = System.IO.Path.GetTempFileName()
        Try
            Hensu.Syokika()
            Hensu.Kento(0).Name = "検討ケース１"
            Hensu.Kento(2).Hou = 1
            Hensu.Ha(9).H = 3.25
            Hensu.BubunEtc(9, 15, 2, 1) = 0.7
            Hensu.Kui.RetuN = 2
            Hensu.PEtc杭分布(2, 1).NP = 1
            Hensu.PEtc杭分布(2, 1).P(0) = 5
            Hensu.Blk(19).UseFlg = 1
            Hensu.Blk(19).Name = "B"
            Hensu.Blk(19).NP = 1
            Hensu.Blk(19).P(0) = New System.Drawing.PointF(1.5F, -2.25F)
            IO.Write_DFile_Stream(f1)

            Hensu.Syokika()
            Assert.AreEqual("", Hensu.Kento(0).Name)
            Assert.AreEqual(0, IO.Read_DFile(f1))
            Assert.AreEqual("検討ケース１", Hensu.Kento(0).Name)
            Assert.AreEqual(3.25, Hensu.Ha(9).H)
            Assert.AreEqual(0.7, Hensu.BubunEtc(9, 15, 2, 1))
            Assert.AreEqual(5.0, Hensu.PEtc杭分布(2, 1).P(0))
            Assert.AreEqual(-2.25F, Hensu.Blk(19).P(0).Y)
            IO.Write_DFile_Stream(f2)
            CollectionAssert.AreEqual(System.IO.File.ReadAllBytes(f1), System.IO.File.ReadAllBytes(f2))
        Finally
            System.IO.File.Delete(f1)
            System.IO.File.Delete(f2)
        End Try
    End Sub
End Class
