''' <summary>
''' The small dialogs: each is shown modeless, a value is entered through its controls, OK is pressed
''' and the value must be in the program's data (Module Hensu).
''' </summary>
<TestFixture>
Public Class SmallFormsTest

    ''' <summary>
    ''' Runs after every test, including those where 計算機 has moved Kyo_PATH to a temporary folder.
    ''' </summary>
    <TearDown>
    Public Sub BackToTheProgramFolder()
        ProgramSetUp.StartInTheProgramFolder()
    End Sub

    ''' <summary>
    ''' Resets the other-load entries of cases 0–9: five concentrated and three horizontal and three
    ''' vertical distributed loads per case, for the tests whose dialogs show them.
    ''' </summary>
    Private Sub 他外力初期化()
        For c = 0 To 9
            For n = 0 To 4
                PEtc集中(c, n).ini()
            Next
            For n = 0 To 2
                PEtc分布H(c, n).ini()
                PEtc分布V(c, n).ini()
            Next
        Next
    End Sub

    <Test>
    Public Sub 単位体積重量_OKで土層と海水がTJに入る()
        TJ.ini()
        DataFlg = 0
        Using f As New frm単位体積重量
            f.Show()
            ' Row 5, column 2 must land in TJ.DosouS(1), while DosouS(0) is expected to keep 18.0.
            f.Grid単位体積重量.Rows(5).Cells(2).Value = "19.5"
            f.TxtW.Text = "10.3"
            f.ButtonOK.PerformClick()
        End Using
        Assert.AreEqual(19.5, TJ.DosouS(1), 0.000001)
        Assert.AreEqual(18.0, TJ.DosouS(0), 0.000001)
        Assert.AreEqual(10.3, TJ.W, 0.000001)
        Assert.AreEqual(1, DataFlg)
    End Sub

    <Test>
    Public Sub 単位体積重量_キャンセルではTJもDataFlgも変わらない()
        TJ.ini()
        DataFlg = 0
        Using f As New frm単位体積重量
            f.Show()
            ' Cancel discards the edited cell, so TCH keeps 24.0 and DataFlg stays 0.
            f.Grid単位体積重量.Rows(0).Cells(1).Value = "25.0"
            f.ButtonCancel.PerformClick()
        End Using
        Assert.AreEqual(24.0, TJ.TCH, 0.000001)
        Assert.AreEqual(0, DataFlg)
    End Sub

    <Test>
    Public Sub 上載荷重詳細_OKでケース毎のωに入る()
        Doa.ini()
        DataFlg = 0
        Using f As New frm上載荷重詳細
            f.Show()
            ' Row 2, column 2 must fill ωKnt(2, 1) and leave ωKnt(2, 0) at 0.
            f.Grid上載荷重.Rows(2).Cells(2).Value = "12.5"
            f.ButtonOK.PerformClick()
        End Using
        Assert.AreEqual(12.5, Doa.ωKnt(2, 1), 0.000001)
        Assert.AreEqual(0.0, Doa.ωKnt(2, 0), 0.000001)
        Assert.AreEqual(1, DataFlg)
    End Sub

    <Test>
    Public Sub 部分係数H19重_海陸とケースを切り替えてもそれぞれに入る()
        他外力初期化()
        ' Seeds 1.0 in each target so that 1.15, 1.25 and 1.3 each show a change. The sea-side
        ' value is typed before switching to the land side and must survive the switch.
        BubunMain(0, 5, 1, 0) = 1.0 : BubunMain(1, 5, 1, 0) = 1.0 : BubunEtc(2, 10, 0, 0) = 1.0
        DataFlg = 0
        Using f As New frm部分係数H19重
            f.Show()
            f.Grid主要荷重.Rows(5).Cells(3).Value = "1.15"
            f.Radio陸側.Checked = True
            f.Grid主要荷重.Rows(5).Cells(3).Value = "1.25"
            f.ComboBox検討ケース.SelectedIndex = 2
            f.Grid他外力.Rows(10).Cells(1).Value = "1.3"
            f.ButtonOK.PerformClick()
        End Using
        Assert.AreEqual(1.15, BubunMain(0, 5, 1, 0), 0.000001)
        Assert.AreEqual(1.25, BubunMain(1, 5, 1, 0), 0.000001)
        Assert.AreEqual(1.3, BubunEtc(2, 10, 0, 0), 0.000001)
        Assert.AreEqual(1, DataFlg)
    End Sub

    <Test>
    Public Sub 部分係数H30重_OKでγSに入る()
        ' Row 8, column 2 must fill GS of BubunH30Ju(1, 1, 0) and leave GR at 1.0.
        BubunH30Ju(1, 1, 0).ini()
        DataFlg = 0
        Using f As New frm部分係数H30重
            f.Show()
            f.Grid部分係数.Rows(8).Cells(2).Value = "1.1"
            f.ButtonOK.PerformClick()
        End Using
        Assert.AreEqual(1.1, BubunH30Ju(1, 1, 0).GS, 0.000001)
        Assert.AreEqual(1.0, BubunH30Ju(1, 1, 0).GR, 0.000001)
        Assert.AreEqual(1, DataFlg)
    End Sub

    <Test>
    Public Sub 部分係数H19杭_OKで地震時の地盤反力係数に入る()
        BubunKui(3, 1) = 1.0
        DataFlg = 0
        Using f As New frm部分係数H19杭
            f.Show()
            f.Grid部分係数.Rows(3).Cells(2).Value = "0.8"
            f.ButtonOK.PerformClick()
        End Using
        Assert.AreEqual(0.8, BubunKui(3, 1), 0.000001)
        Assert.AreEqual(1, DataFlg)
    End Sub

    <Test>
    Public Sub 部分係数H30杭_支持力と負の周面摩擦の行が正しい要素に入る()
        BubunH30Ku_Sj(1, 2).ini()
        BubunH30Ku_Fu(1).ini()
        DataFlg = 0
        Using f As New frm部分係数H30杭
            f.Show()
            ' Row 7 must reach the bearing-capacity array and row 12 the negative skin friction
            ' array, each in its own element.
            f.Grid部分係数.Rows(7).Cells(1).Value = "0.9"
            f.Grid部分係数.Rows(12).Cells(3).Value = "1.2"
            f.ButtonOK.PerformClick()
        End Using
        Assert.AreEqual(0.9, BubunH30Ku_Sj(1, 2).GR, 0.000001)
        Assert.AreEqual(1.2, BubunH30Ku_Fu(1).MM, 0.000001)
        Assert.AreEqual(1, DataFlg)
    End Sub

    <Test>
    Public Sub 荷重係数杭頭部_OKで逆方向の係数に入る()
        BubunKTMain(3, 0, 1) = 1.0
        DataFlg = 0
        Using f As New frm荷重係数杭頭部
            f.Show()
            f.Grid荷重係数.Rows(3).Cells(2).Value = "0.9"
            f.ButtonOK.PerformClick()
        End Using
        Assert.AreEqual(0.9, BubunKTMain(3, 0, 1), 0.000001)
        Assert.AreEqual(1, DataFlg)
    End Sub

    <Test>
    Public Sub 荷重係数杭頭部他外力_選んだケースに入る()
        他外力初期化()
        ' The case is chosen in the combo before the grid edit, so the value goes to case 4 rather
        ' than to the case shown when the form opened.
        BubunKTEtc(4, 13, 1, 0) = 1.0
        DataFlg = 0
        Using f As New frm荷重係数杭頭部他外力
            f.Show()
            f.ComboBox検討ケース.SelectedIndex = 4
            f.Grid荷重係数.Rows(13).Cells(3).Value = "1.1"
            f.ButtonOK.PerformClick()
        End Using
        Assert.AreEqual(1.1, BubunKTEtc(4, 13, 1, 0), 0.000001)
        Assert.AreEqual(1, DataFlg)
    End Sub

    ' A stand-in solver: a shell script named kyohcal.exe in a new folder that becomes Kyo_PATH.
    Private Sub 計算機(ByVal Body As String)
        ' Each call makes a new, uniquely named folder, so files from other tests are never found
        ' there.
        Kyo_PATH = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "calnow" & Guid.NewGuid().ToString("N"))
        System.IO.Directory.CreateDirectory(Kyo_PATH)
        Dim Exe As String = System.IO.Path.Combine(Kyo_PATH, "kyohcal.exe")
        ' Writes kyohcal.exe as a /bin/sh script whose only command is Body, then makes it
        ' executable so the calculation form can run it.
        System.IO.File.WriteAllText(Exe, "#!/bin/sh" & vbLf & Body & vbLf)
        Process.Start("chmod", "+x " & Exe).WaitForExit()
    End Sub

    <Test>
    Public Sub 計算中_計算が終わると閉じてEndTypeは0()
        計算機("echo 1 > A_KEKKA.CAL")
        Using f As New frmCalNow
            ' ShowDialog returns once the script has written A_KEKKA.CAL and ended, which the form
            ' reports as EndType 0.
            f.ShowDialog()
            Assert.AreEqual(0, f.EndType)
        End Using
        Assert.IsTrue(System.IO.File.Exists(System.IO.Path.Combine(Kyo_PATH, "A_KEKKA.CAL")))
    End Sub

    <Test>
    Public Sub 計算中_中止は1でキャンセルは2()
        計算機("sleep 30")
        Using f As New frmCalNow
            f.Show()
            f.Button中止.PerformClick()
            Assert.AreEqual(1, f.EndType)
        End Using
        Using f As New frmCalNow
            f.Show()
            f.ButtonCancel.PerformClick()
            Assert.AreEqual(2, f.EndType)
        End Using
    End Sub
End Class
