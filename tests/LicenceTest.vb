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
