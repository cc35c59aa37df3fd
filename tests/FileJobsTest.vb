''' <summary>
''' Runs the main form's file commands end to end: save and reopen, newer or truncated files, new
''' documents, recent-file history and failed writes. All tests share one shown frmMain and one
''' temporary data folder. Start points Kyo_DATA_PATH at that folder and saves the registry
''' settings; Finish deletes the folder and writes the settings back. Private menu handlers are
''' called by reflection through ハンドラ. Each test resets the shared state with Syokika or the
''' new-file handler before setting the values it checks.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class FileJobsTest
    Private Frm As frmMain
    Private Dir As String
    ''' <summary>
    ''' Name/value pairs from GetAllSettings, or Nothing when the key held no settings.
    ''' </summary>
    Private 元の履歴 As String(,)

    <OneTimeSetUp>
    Public Sub Start()
        Kyo_PATH = TestContext.CurrentContext.TestDirectory.TrimEnd("/"c, "\"c)
        元の履歴 = GetAllSettings(IO.ThisApp, IO.ThisKey)
        Frm = WindowsApplication1.My.MyProject.Forms.frmMain
        Frm.Show()
        Application.DoEvents()
        ' A GUID in the folder name keeps separate runs from sharing files.
        Dir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "filejobs" & Guid.NewGuid().ToString("N"))
        System.IO.Directory.CreateDirectory(Dir)
        ' The trailing slash is part of the value later compared as Dir & "/".
        Kyo_DATA_PATH = Dir & "/"
    End Sub

    <OneTimeTearDown>
    Public Sub Finish()
        System.IO.Directory.Delete(Dir, True)
        ' Entries written by the tests are cleared before the originals are written back.
        If GetSetting(IO.ThisApp, IO.ThisKey, "RecentFile1", "") <> "" Then DeleteSetting(IO.ThisApp, IO.ThisKey)
        If 元の履歴 IsNot Nothing Then
            For i As Integer = 0 To UBound(元の履歴) : SaveSetting(IO.ThisApp, IO.ThisKey, 元の履歴(i, 0), 元の履歴(i, 1)) : Next
        End If
    End Sub

    Private Function ハンドラ(ByVal Name As String, Optional ByVal Sender As Object = Nothing) As Object
        ' Passes the sender and EventArgs.Empty as a real click would.
        Return GetType(frmMain).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, {Sender, EventArgs.Empty})
    End Function

    <Test>
    Public Sub 保存し初期化して開くと各ページと3D形状が同じ値に戻る()
        Dim F As String = System.IO.Path.Combine(Dir, "往復.kyo")
        Syokika() : XmlTool.InitModelData()
        Kento(1).Sw = 1 : Kento(1).Name = "地震時（Ｌ１）, 津波" : Kento(1).P(22) = 1
        Kento(3).DL(12) = -1.25
        Jo.GName = "○○港 胸壁改良工事"
        Ha(2).H = 3.5
        Kui.RetuN = 3 : Kui.Henni(2) = 0.015
        Yaita.YaitaChou = 12.5
        Siji.Φ = 35
        SindoSansyutu.Gensui = 0.05
        modelData.陸閘形状情報.戸当り右.名称 = "戸当り（右）"
        modelData.陸閘形状情報.戸当り右.形状設定_高さ = 2.75
        ' The data file and the XML model are written to the same path F.
        IO.Write_DFile_Stream(F) : XmlTool.WriteXML(F, modelData)

        Syokika() : XmlTool.InitModelData()
        ' Confirms the reset happened, so the asserts below prove the values came back from the
        ' file.
        Assert.AreEqual("", Kento(1).Name)
        Assert.AreEqual(0, IO.Read_DFile(F))
        XmlTool.ReadXML(F, modelData)
        Assert.AreEqual("地震時（Ｌ１）, 津波", Kento(1).Name)
        Assert.AreEqual(1, Kento(1).P(22))
        Assert.AreEqual(-1.25, Kento(3).DL(12))
        Assert.AreEqual("○○港 胸壁改良工事", Jo.GName)
        Assert.AreEqual(3.5, Ha(2).H)
        Assert.AreEqual(3, Kui.RetuN) : Assert.AreEqual(0.015, Kui.Henni(2))
        Assert.AreEqual(12.5, Yaita.YaitaChou)
        Assert.AreEqual(35.0, Siji.Φ)
        Assert.AreEqual(0.05, SindoSansyutu.Gensui)
        Assert.AreEqual("戸当り（右）", modelData.陸閘形状情報.戸当り右.名称)
        Assert.AreEqual(2.75, modelData.陸閘形状情報.戸当り右.形状設定_高さ)
    End Sub

    <Test>
    Public Sub 新しい版のファイルは断られ今のデータとファイル名はそのまま()
        Dim F As String = System.IO.Path.Combine(Dir, "新しい版.kyo")
        Syokika() : IO.Write_DFile_Stream(F)
        Dim L As String() = System.IO.File.ReadAllLines(F, FileIOEncoding())
        ' The first line holds the file version; one above DFileVer stands for a file from a newer
        ' release.
        L(0) = CStr(DFileVer + 1)
        System.IO.File.WriteAllLines(F, L, FileIOEncoding())
        Kento(0).Name = "開く前のケース" : Kyo_FILE = "開く前.kyo"
        Dim Shown As New List(Of String)
        ' A return of 1 with a read-error box means refusal; the marker name and Kyo_FILE must
        ' survive it.
        Assert.AreEqual(1, 応答(Function() IO.Open_DFile(1, F), Shown))
        CollectionAssert.AreEqual({"読み込みエラー"}, Shown)
        Assert.AreEqual("開く前のケース", Kento(0).Name)
        Assert.AreEqual("開く前.kyo", Kyo_FILE)
    End Sub

    <Test>
    Public Sub 新規作成は組合せiniの既定ケースと無題の題名になり変更なしと判定される()
        Kento(0).Name = "古いケース" : modelData.陸閘形状情報.戸当り右.名称 = "古い戸当り"
        ハンドラ("新規作成NToolStripMenuItem_Click")
        Assert.AreEqual("常時", Kento(0).Name)
        Assert.AreEqual("地震時", Kento(1).Name) : Assert.AreEqual(1, Kento(1).Sw)
        ' The model must equal a freshly constructed 三次元形状, not keep the old name.
        Assert.AreEqual(New 三次元形状().陸閘形状情報.戸当り右.名称, modelData.陸閘形状情報.戸当り右.名称)
        Assert.AreEqual(WindowsApplication1.My.MyProject.Application.Info.Title & " Ver." & SystemVer & " - 無題", Frm.Text)
        Dim Shown As New List(Of String)
        ' SaveCheck returning 0 with no dialog means no unsaved change is reported.
        Assert.AreEqual(0, 応答(Function() IO.SaveCheck(), Shown))
        CollectionAssert.IsEmpty(Shown)
    End Sub

    <Test>
    Public Sub 名前を付けて保存したファイルを開くと同じデータで最近使ったファイルに載る()
        ハンドラ("新規作成NToolStripMenuItem_Click")
        Kento(2).Sw = 1 : Kento(2).Name = "津波時（最大）" : Jo.GName = "名前付き保存"
        Frm.SetValue()
        Dim Shown As New List(Of String)
        応答(Function() ハンドラ("名前を付けて保存AToolStripMenuItem_Click"), Shown, "保存先.kyo")
        Dim F As String = System.IO.Path.Combine(Dir, "保存先.kyo")
        ' Exactly one dialog must appear, titled 名前を付けて保存.
        Assert.AreEqual("名前を付けて保存", Shown.Single())
        Assert.AreEqual(WindowsApplication1.My.MyProject.Application.Info.Title & " Ver." & SystemVer & " - 保存先", Frm.Text)
        ' The saved file must be byte-identical to DataFileA.kyo in Kyo_PATH.
        CollectionAssert.AreEqual(System.IO.File.ReadAllBytes(F), System.IO.File.ReadAllBytes(Kyo_PATH & "/DataFileA.kyo"))
        ' The newest file appears first in the recent list, shown in MenuItem_RecentFile02.
        Assert.AreEqual(F, Frm.MenuItem_RecentFile02.Text)

        ハンドラ("新規作成NToolStripMenuItem_Click")
        Assert.AreEqual("", Kento(2).Name)
        Shown.Clear()
        応答(Function() ハンドラ("開くOToolStripMenuItem_Click"), Shown, "保存先.kyo")
        Assert.AreEqual("開く", Shown.Single())
        Assert.IsTrue(Frm.ToolStripButton壁体.Checked)
        Assert.AreEqual("津波時（最大）", Kento(2).Name) : Assert.AreEqual("名前付き保存", Jo.GName)
        Assert.AreEqual(WindowsApplication1.My.MyProject.Application.Info.Title & " Ver." & SystemVer & " - 保存先", Frm.Text)
        ' Opening records the folder and file name separately.
        Assert.AreEqual(Dir & "/", Kyo_DATA_PATH) : Assert.AreEqual("保存先.kyo", Kyo_FILE)
        Shown.Clear()
        Assert.AreEqual(0, 応答(Function() IO.SaveCheck(), Shown))
        CollectionAssert.IsEmpty(Shown)

        Kento(2).Name = "上書き" : Frm.SetValue()
        ハンドラ("上書き保存SToolStripMenuItem_Click")
        Syokika()
        Assert.AreEqual(0, IO.Read_DFile(F))
        Assert.AreEqual("上書き", Kento(2).Name)
    End Sub

    <Test>
    Public Sub 最近使ったファイルは開けて無くなったファイルは一覧から外れる()
        Dim A As String = System.IO.Path.Combine(Dir, "最近Ａ.kyo")
        Dim Gone As String = System.IO.Path.Combine(Dir, "消えた.kyo")
        ハンドラ("新規作成NToolStripMenuItem_Click")
        Kento(3).Name = "最近のケース" : IO.Write_DFile_Stream(A) : XmlTool.WriteXML(A, modelData)
        If GetSetting(IO.ThisApp, IO.ThisKey, "RecentFile1", "") <> "" Then DeleteSetting(IO.ThisApp, IO.ThisKey)
        ' Gone is never created but is listed first, so the first menu entry fails to open.
        SaveSetting(IO.ThisApp, IO.ThisKey, "RecentFile1", Gone)
        SaveSetting(IO.ThisApp, IO.ThisKey, "RecentFile2", A)
        IO.GetRecentFile()
        Assert.AreEqual(Gone, Frm.MenuItem_RecentFile02.Text)

        Dim Shown As New List(Of String)
        応答(Function() ハンドラ("MenuItem_RecentFile01_Click", Frm.MenuItem_RecentFile02), Shown)
        CollectionAssert.AreEqual({"読み込みエラー"}, Shown)
        ' The failed entry is dropped and A moves up to slot 1, leaving slot 2 empty and the third
        ' item hidden.
        Assert.AreEqual(A, GetSetting(IO.ThisApp, IO.ThisKey, "RecentFile1", ""))
        Assert.AreEqual("", GetSetting(IO.ThisApp, IO.ThisKey, "RecentFile2", ""))
        Assert.AreEqual(A, Frm.MenuItem_RecentFile02.Text)
        Assert.IsFalse(Frm.MenuItem_RecentFile03.Available)

        ハンドラ("MenuItem_RecentFile01_Click", Frm.MenuItem_RecentFile02)
        Assert.AreEqual("最近のケース", Kento(3).Name)
        Assert.IsTrue(Frm.ToolStripButton壁体.Checked)
        Assert.AreEqual(WindowsApplication1.My.MyProject.Application.Info.Title & " Ver." & SystemVer & " - 最近Ａ", Frm.Text)

        ' After A is deleted the last entry fails too: one dialog appears and the list becomes
        ' empty.
        System.IO.File.Delete(A)
        Shown.Clear()
        応答(Function() ハンドラ("MenuItem_RecentFile01_Click", Frm.MenuItem_RecentFile02), Shown)
        Assert.AreEqual(1, Shown.Count)
        Assert.AreEqual("", GetSetting(IO.ThisApp, IO.ThisKey, "RecentFile1", ""))
        Assert.IsFalse(Frm.MenuItem_RecentFile02.Available)
    End Sub

    <Test>
    Public Sub 途中で切れたファイルは開けなくても同じ名前で保存し直せる()
        Dim F As String = System.IO.Path.Combine(Dir, "切れた.kyo")
        Syokika() : IO.Write_DFile_Stream(F)
        Dim L As String() = System.IO.File.ReadAllLines(F, FileIOEncoding())
        ' Keeps only the first half of the lines (integer division).
        System.IO.File.WriteAllLines(F, L.Take(L.Length \ 2), FileIOEncoding())
        Dim Shown As New List(Of String)
        ' A truncated file makes Open_DFile throw rather than return a code.
        Assert.Catch(Sub() 応答(Function() IO.Open_DFile(1, F), Shown))
        Syokika() : Kento(0).Name = "保存し直し"
        ' Writing under the same name still works after the failed open.
        Assert.AreEqual(0, IO.Write_DFile_Stream(F))
        Assert.AreEqual(0, IO.Read_DFile(F))
        Assert.AreEqual("保存し直し", Kento(0).Name)
    End Sub

    <Test>
    Public Sub 無題の上書き保存は名前を付けて保存し保存したと返す()
        ハンドラ("新規作成NToolStripMenuItem_Click")
        Kento(4).Sw = 1 : Kento(4).Name = "無題からの保存" : Frm.SetValue()
        Dim Shown As New List(Of String)
        ' With no file name yet, File_Save goes through save-as and returns -1, and the title
        ' takes the new name.
        Assert.AreEqual(-1, 応答(Function() IO.File_Save(), Shown, "無題から.kyo"))
        Assert.AreEqual("名前を付けて保存", Shown.Single())
        Assert.AreEqual(WindowsApplication1.My.MyProject.Application.Info.Title & " Ver." & SystemVer & " - 無題から", Frm.Text)
        Syokika()
        Assert.AreEqual(0, IO.Read_DFile(System.IO.Path.Combine(Dir, "無題から.kyo")))
        Assert.AreEqual("無題からの保存", Kento(4).Name)
    End Sub

    <Test>
    Public Sub 書けない場所へのXMLの書き込みは失敗を返す()
        XmlTool.InitModelData()
        ' A folder that does not exist gives -1; the same data written into Dir gives 0.
        Assert.AreEqual(-1, XmlTool.WriteXML(System.IO.Path.Combine(Dir, "無いフォルダ", "形状.kyo"), modelData))
        Assert.AreEqual(0, XmlTool.WriteXML(System.IO.Path.Combine(Dir, "形状.kyo"), modelData))
    End Sub

    <Test>
    Public Sub 書けない場所への組合せの保存は失敗を返し変更ありのまま()
        ' DataFlg = 1 means unsaved changes, and a failed save must leave it at 1.
        DataFlg = 1
        Dim Shown As New List(Of String)
        ' Saving into a missing folder returns False after showing one dialog.
        Assert.AreEqual(False, 応答(Function() IO.SaveAs_検討ケースFile(), Shown, System.IO.Path.Combine(Dir, "無いフォルダ", "組合せ.knt")))
        Assert.AreEqual(1, Shown.Count)
        Assert.AreEqual(1, DataFlg)
    End Sub
End Class
