<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class LicenceTest
    Private Frm As frmMain

    <OneTimeSetUp>
    Public Sub Start()
        Kyo_PATH = TestContext.CurrentContext.TestDirectory.TrimEnd("/"c, "\"c)
        Frm = WindowsApplication1.My.MyProject.Forms.frmMain
        Frm.Show()
        Application.DoEvents()
    End Sub

    <Test, Order(0)>
    Public Sub StartShowsTheMainWindowWithTheSevenInputTabs()
        Dim F = WindowsApplication1.My.MyProject.Forms
        For Each Tc As TabControl In {F.frmTab検討ケース.TabControl検討ケース, F.frmTab壁体構成.TabControl壁体, F.frmTab水位.TabControl水位, F.frmTab外力諸元.TabControl外力, F.frmTab杭条件.TabControl杭条件, F.frmTab矢板条件.TabControl矢板条件, F.frmTab支持力.TabControl支持}
            Assert.AreSame(Frm, Tc.Parent)
        Next
        Assert.IsTrue(Frm.Visible)
        Assert.IsTrue(System.IO.Directory.Exists(System.IO.Path.Combine(Kyo_PATH, "DATA")))
    End Sub

    <Test, Order(1)>
    Public Sub RefusedWebLicenceStartsUnlicensedWithSavingRestricted()
        Assert.AreEqual(2, NetMode)
        Assert.AreEqual(-1, SP_MODE)
        Assert.IsFalse(Frm.上書き保存SToolStripMenuItem.Enabled)
        Assert.IsFalse(Frm.ToolStripButton3.Enabled)
        Assert.IsFalse(Frm.名前を付けて保存AToolStripMenuItem.Enabled)
        Assert.AreEqual("ライセンス未認証", Frm.StatusStrip1.Items("LblLicense").Text)
        Sp_Pro_Menu_Check()
        Assert.IsFalse(Frm.上書き保存SToolStripMenuItem.Enabled)
    End Sub

    <Test, Order(2)>
    Public Sub NoDongleAndNoKeyServerStayRefused()
        oSuperPro = New Superpro
        Sp_Pro_Env()
        Assert.AreEqual(-1, SP_MODE)
        Assert.AreEqual(-1, funLogin())
        Assert.AreEqual(-1, NetKey_On())
    End Sub

    <Test, Order(3)>
    Public Sub ClosePathLogsOutAndRemovesTheNetKeyFile()
        NetMode = 1
        SP_MODE = -1
        Dim NetKey As String = System.IO.Path.Combine(Kyo_PATH, "NetKey.DAT")
        System.IO.File.WriteAllText(NetKey, "0")
        Frm.Close()
        Assert.AreEqual(0, SP_MODE)
        Assert.IsFalse(System.IO.File.Exists(NetKey))
    End Sub
End Class
