<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SeismicTest
    Private Dir As String

    <OneTimeSetUp>
    Public Sub Start()
        Dir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "SeismicTest")
        System.IO.Directory.CreateDirectory(Dir)
        Hensu.Kyo_PATH = Dir
        Hensu.SindoSansyutu.ini()
    End Sub

    Private Function Put(ByVal Name As String, ByVal ParamArray Lines() As String) As String
        Dim p As String = System.IO.Path.Combine(Dir, Name)
        System.IO.File.WriteAllLines(p, Lines, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Return p
    End Function

    Private Function Call_(ByVal F As frmShindo, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Return GetType(frmShindo).GetMethod(Name, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(F, Args)
    End Function

    <Test>
    Public Sub WaveformOfTheOtherFormIsRefusedAndTheRightOneBecomesWaveDat()
        Dim Plain As String = Put("plain.txt", "照査用震度算出 出力波形", "12.5", "-30.25", "8.0")
        Dim Flip As String = Put("flip.txt", "FLIP OUTPUT", "   1,   0.00    12.5", "   2,   0.01   -30.25")
        Using F As New frmShindo
            Assert.AreEqual(0, F.Chk_File_wav(Plain))
            Assert.AreEqual(1, F.Chk_File_wav(Flip))      '②「照査用震度算出」(Tag 0) では形式違いで断る
            Assert.AreEqual(0, Call_(F, "FileOpen_spc", 0, 1, Plain))
        End Using
        Dim w() As String = System.IO.File.ReadAllLines(System.IO.Path.Combine(Dir, "wave.dat"))
        Assert.AreEqual({"       0.01       0.40    1.00000", "12.5", "-30.25", "8.0"}, w)
    End Sub

    <Test>
    Public Sub SpectrumIsReadAtThePeriodOnTheLogLogCurve()
        Put("spc.dat", "          3", "      0.100    100.000", "      1.000   1000.000", "      2.000    500.000")
        Using F As New frmShindo
            Call_(F, "ReadFile_spc", System.IO.Path.Combine(Dir, "spc.dat"))
        End Using
        Assert.AreEqual(3, Draw_SGraph.gzh.np)
        Dim Gal, Kh As Double
        Draw_SGraph.Draw_Graph_Point_Cal_Only(0.15, Gal, Kh)
        Assert.AreEqual(150.0, Gal, 0.000001)
        Assert.AreEqual(150.0 / 980.0, Kh, 0.000001)
        Draw_SGraph.Draw_Graph_Point_Cal_Only(1.5, Gal, Kh)
        Assert.AreEqual(1000.0 / 1.5, Gal, 0.000001)
        Assert.AreEqual((1000.0 / 1.5 / 980.0) ^ (1 / 3) / 3, Kh, 0.000001)
        Draw_SGraph.Draw_Graph_Point_Cal_Only(5.0, Gal, Kh)
        Assert.AreEqual(500.0, Gal, 0.000001)
    End Sub
End Class
