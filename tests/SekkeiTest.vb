Imports System.Collections.Generic

''' <summary>
''' Runs on an STA thread as WinForms needs. The tests share one main window and carry data and
''' screen state from one test to the next, so their Order values set the sequence, and the last one
''' closes the window.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SekkeiTest
    ''' <summary>
    ''' The main window shared by every test; it is shown once in Start and disposed by the exit
    ''' test.
    ''' </summary>
    Private Frm As frmMain
    ''' <summary>
    ''' The project's My.Forms collection, through which the tests reach the default form instances
    ''' directly.
    ''' </summary>
    Private F As WindowsApplication1.My.MyProject.MyForms

    <OneTimeSetUp>
    Public Sub Start()
        ' The test output folder becomes Kyo_PATH; the help test later reads AutoVerUp.inf from it
        ' and expects the PDF paths under it.
        Kyo_PATH = TestContext.CurrentContext.TestDirectory.TrimEnd("/"c, "\"c)
        F = WindowsApplication1.My.MyProject.Forms
        ' A main window closed by an earlier fixture took the tab forms' pages with it: fresh forms.
        If F.frmTab壁体構成.TabControl壁体.IsDisposed Then
            ' Setting a My.Forms default instance to Nothing disposes it, and the next access
            ' creates a new form, so each tab form is rebuilt together with its pages.
            F.frmTab検討ケース = Nothing : F.frmTab壁体構成 = Nothing : F.frmTab水位 = Nothing : F.frmTab外力諸元 = Nothing
            F.frmTab杭条件 = Nothing : F.frmTab矢板条件 = Nothing : F.frmTab支持力 = Nothing
        End If
        Frm = F.frmMain
        Frm.Show()
        ' Lets the newly shown window handle its pending messages before the first test acts on
        ' it.
        Application.DoEvents()
    End Sub

    ' モーダルのダイアログが出たら act を行う (ShowDialog の間もタイマーは動く)
    Private Timers As New List(Of Timer)
    ''' <summary>
    ''' Polls every 50 ms until Dlg is visible, then stops the timer before running act, so act runs
    ''' only once. It must be armed before the click that calls ShowDialog, because that click does
    ''' not return until the dialog closes.
    ''' </summary>
    Private Sub WhenShown(ByVal Dlg As Form, ByVal act As Action)
        Dim T As New Timer With {.Interval = 50}
        Timers.Add(T)
        AddHandler T.Tick, Sub()
                               If Dlg.Visible Then
                                   T.Stop()
                                   act()
                               End If
                           End Sub
        T.Start()
    End Sub

    ''' <summary>
    ''' Stops any timer whose dialog never appeared, so a leftover act cannot fire during a later
    ''' test.
    ''' </summary>
    <TearDown>
    Public Sub StopTimers()
        For Each T In Timers
            T.Stop()
        Next
        Timers.Clear()
    End Sub

    ''' <summary>
    ''' Depth-first: each child is added before its own children, so L ends up with every descendant
    ''' of c but not c itself.
    ''' </summary>
    Private Sub Walk(ByVal c As Control, ByVal L As List(Of Control))
        For Each s As Control In c.Controls
            L.Add(s)
            Walk(s, L)
        Next
    End Sub

    ' 設計条件の全入力に値を入れ、ページを切り替えて戻っても(GetValue⇔SetValue)値が残る
    <Test, Order(0)>
    Public Sub EveryInputOfDesignConditionsSurvivesAPageSwitch()
        Frm.設計条件ToolStripMenuItem.PerformClick()
        Dim L As New List(Of Control)
        Walk(Frm.TabControl設計, L)
        ' Each text box gets its own number from 11 upward in walk order, so a value stored in the
        ' wrong field shows up as a mismatch.
        Dim n As Integer = 11
        Dim Txt As New Dictionary(Of TextBox, Integer)
        For Each c In L
            If TypeOf c Is TextBox AndAlso c IsNot Frm.TxtGName Then
                Txt(c) = n : c.Text = CStr(n) : n += 1
            End If
        Next
        Frm.TxtGName.Text = "護岸設計その2"
        ' 各ラジオグループは最後のボタンを選ぶ
        Dim Rad As New List(Of RadioButton)
        ' For each radio, finds the last radio among its parent's controls and records it once.
        ' The parent container is the group, because checking one radio unchecks its siblings
        ' there.
        For Each c In L
            If TypeOf c Is RadioButton Then
                Dim Last As RadioButton = Nothing
                For Each s As Control In c.Parent.Controls
                    If TypeOf s Is RadioButton Then Last = s
                Next
                If c Is Last AndAlso Not Rad.Contains(Last) Then Rad.Add(Last)
            End If
        Next
        For Each r In Rad
            r.Checked = True
        Next
        ' These radios override the groups' last choices and may uncheck radios recorded above, so
        ' the list is rebuilt from what is actually checked.
        For Each r In {Frm.RadioBubunH30, Frm.Radio矢板式, Frm.RadioEltKokanInpt, Frm.Radio3列, Frm.RadioButton3D}
            r.Checked = True
        Next
        Rad.Clear()
        For Each c In L
            If TypeOf c Is RadioButton AndAlso CType(c, RadioButton).Checked Then Rad.Add(c)
        Next
        Dim Chk As New Dictionary(Of CheckBox, Boolean)
        For Each c In L
            If TypeOf c Is CheckBox Then
                Dim b As CheckBox = c
                ' Every check box is flipped from its current state, so the recorded value differs
                ' from the start whatever the default was.
                b.Checked = Not b.Checked : Chk(b) = b.Checked
            End If
        Next
        Frm.cmbTen1.SelectedIndex = 1

        ' Leaving the page moves the screen into the data (GetValue); the asserts read it back,
        ' for example TxtAnK1's number in Anzen.Katu(1).
        Frm.ToolStripButton壁体.PerformClick()
        Assert.IsFalse(Frm.TabControl設計.Visible)
        Assert.AreEqual("護岸設計その2", Jo.GName)
        Assert.AreEqual(Txt(Frm.TxtAnK1), Anzen.Katu(1), 0.000001)
        Assert.AreEqual(Txt(Frm.TxtGanmaR12), BubunGanmaR(1, 2), 0.000001)
        Assert.AreEqual(Txt(Frm.TxtKuiAnsiji021), Kui.Ansiji(0, 2, 1), 0.000001)
        Assert.AreEqual(Txt(Frm.Txt震度慣性力), Jo.Sindo(1), 0.000001)
        ' Codes the data is expected to hold for the radios chosen above and for cmbTen1 at index
        ' 1.
        Assert.AreEqual({2, 2, 1, 2, 3, 1}, {Jo.Kento方法, Jo.KisoPtn, Anzen.TenHsin(1), Yaita.Keisiki, Kui.RetuN, modelData.形状設定方法})
        ' 画面を崩してから SetValue で戻ると、どの入力もデータから元どおりになる
        For Each c In L
            If TypeOf c Is TextBox Then c.Text = "0"
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = Not CType(c, CheckBox).Checked
            ' Checks the first radio under each parent, the opposite end from the last radios
            ' chosen above, so only SetValue can bring the recorded radios back.
            If TypeOf c Is RadioButton Then
                For Each s As Control In c.Parent.Controls
                    If TypeOf s Is RadioButton Then CType(s, RadioButton).Checked = True : Exit For
                Next
            End If
        Next
        Frm.cmbTen1.SelectedIndex = 0
        ' SetValue refills the controls from the data. Reopening the page must then show the
        ' numbers, radios, check boxes, combo index and name set before.
        Frm.SetValue()

        Frm.設計条件ToolStripMenuItem.PerformClick()
        Assert.IsTrue(Frm.TabControl設計.Visible)
        For Each kv In Txt
            ' Val compares the numbers, not the text, so any formatting SetValue applies does not
            ' matter.
            Assert.AreEqual(kv.Value, Val(kv.Key.Text), 0.000001, kv.Key.Name)
        Next
        For Each r In Rad
            Assert.IsTrue(r.Checked, r.Name)
        Next
        For Each kv In Chk
            Assert.AreEqual(kv.Value, kv.Key.Checked, kv.Key.Name)
        Next
        Assert.AreEqual(1, Frm.cmbTen1.SelectedIndex)
        Assert.AreEqual("護岸設計その2", Frm.TxtGName.Text)
    End Sub

    ' 検討方法のラジオ: 選んだ方法の係数入力だけが有効
    <Test, Order(1)>
    Public Sub MethodRadiosEnableTheirFactorInputs()
        ' Pile type with H19: the pile safety-factor group is off and only the H19 detail button
        ' is on. Switching to the water-level page stores Kento方法 as 1.
        Frm.ToolStripButton設計.PerformClick()
        Frm.Radio杭式.Checked = True
        Frm.TabControl設計.SelectedTab = Frm.TabPage杭式
        Frm.RadioBubunH19.Checked = True
        Assert.IsFalse(Frm.GroupBox杭式安全率.Enabled)
        Assert.IsTrue(Frm.Btn部分係数詳細H19杭式.Enabled)
        Assert.IsFalse(Frm.Btn部分係数詳細H30杭式.Enabled)
        Frm.ToolStripButton水位.PerformClick()
        Assert.AreEqual(1, Jo.Kento方法)
        Frm.ToolStripButton設計.PerformClick()
        Frm.RadioAnzen.Checked = True
        Assert.IsTrue(Frm.GroupBox杭式安全率.Enabled)
        Assert.IsFalse(Frm.Btn部分係数詳細H19杭式.Enabled)
        ' For the gravity type, H30 and H19 swap which of GroupBox22 and Group部分係数 is enabled, and
        ' the test ends back on H19, stored again as Kento方法 1.
        Frm.Radio重力式.Checked = True
        Assert.IsFalse(Frm.Group部分係数.Enabled)
        Assert.IsFalse(Frm.GroupBox22.Enabled)
        Frm.RadioBubunH30.Checked = True
        Assert.IsTrue(Frm.GroupBox22.Enabled)
        Assert.IsFalse(Frm.Group部分係数.Enabled)
        Assert.IsTrue(Frm.Group安全率.Enabled)
        Frm.RadioBubunH19.Checked = True
        Assert.IsTrue(Frm.Group部分係数.Enabled)
        Assert.IsFalse(Frm.GroupBox22.Enabled)
        Frm.ToolStripButton水位.PerformClick()
        Assert.AreEqual(1, Jo.Kento方法)
        Frm.ToolStripButton設計.PerformClick()
    End Sub

    ' 16 の送り手がそれぞれのページを出す
    <Test, Order(2)>
    Public Sub EachPageButtonAndMenuShowsItsPage()
        Frm.Radio杭式.Checked = True
        Frm.ChkSijiSw1.Checked = True
        ' Each of the seven pages is reached by its menu item and by its toolbar button, 14
        ' senders. Going back to the design page before each click makes every click a real
        ' switch, and the page's toolbar button must end up checked.
        Dim Pages As New List(Of Tuple(Of ToolStripItem, ToolStripButton, TabControl)) From {
            Tuple.Create(Of ToolStripItem, ToolStripButton, TabControl)(Frm.壁体構成ToolStripMenuItem, Frm.ToolStripButton壁体, F.frmTab壁体構成.TabControl壁体),
            Tuple.Create(Of ToolStripItem, ToolStripButton, TabControl)(Frm.検討ケースToolStripMenuItem, Frm.ToolStripButton検討ケース, F.frmTab検討ケース.TabControl検討ケース),
            Tuple.Create(Of ToolStripItem, ToolStripButton, TabControl)(Frm.水位ToolStripMenuItem, Frm.ToolStripButton水位, F.frmTab水位.TabControl水位),
            Tuple.Create(Of ToolStripItem, ToolStripButton, TabControl)(Frm.外力諸元ToolStripMenuItem, Frm.ToolStripButton外力, F.frmTab外力諸元.TabControl外力),
            Tuple.Create(Of ToolStripItem, ToolStripButton, TabControl)(Frm.杭条件ToolStripMenuItem, Frm.ToolStripButton杭条件, F.frmTab杭条件.TabControl杭条件),
            Tuple.Create(Of ToolStripItem, ToolStripButton, TabControl)(Frm.支持層ToolStripMenuItem, Frm.ToolStripButton支持, F.frmTab支持力.TabControl支持),
            Tuple.Create(Of ToolStripItem, ToolStripButton, TabControl)(Frm.設計条件ToolStripMenuItem, Frm.ToolStripButton設計, Frm.TabControl設計)}
        For Each p In Pages
            For Each Sender As ToolStripItem In {p.Item1, p.Item2}
                Frm.ToolStripButton設計.PerformClick()
                Sender.PerformClick()
                Assert.IsTrue(p.Item3.Visible, Sender.Name)
                Assert.IsTrue(p.Item2.Checked, Sender.Name)
            Next
        Next
        ' The 矢板 conditions page is reached with 矢板式 selected, which gives the last two of the 16
        ' senders; afterwards the 杭条件 tab control must be hidden.
        Frm.Radio矢板式.Checked = True
        For Each Sender As ToolStripItem In {Frm.矢板条件ToolStripMenuItem, Frm.ToolStripButton矢板条件}
            Frm.ToolStripButton設計.PerformClick()
            Sender.PerformClick()
            Assert.IsTrue(F.frmTab矢板条件.TabControl矢板条件.Visible, Sender.Name)
            ' 土質条件/計算条件のページは矢板条件へ移る
            Assert.AreSame(F.frmTab矢板条件.TabControl矢板条件, F.frmTab杭条件.TabPage土質条件.Parent)
        Next
        Assert.IsFalse(F.frmTab杭条件.TabControl杭条件.Visible)
        Frm.ToolStripButton設計.PerformClick()
    End Sub

    ' 設計条件のタブを選ぶと、開いたページに共通のグループが移り案内が出る
    <Test, Order(3)>
    Public Sub SelectingADesignTabActsOnTheOpenedPage()
        Frm.ToolStripButton設計.PerformClick()
        Frm.Radio杭式.Checked = True
        Frm.TabControl設計.SelectedTab = Frm.TabPage杭式
        ' The shared groups are single controls moved into whichever page is selected, so their
        ' Parent follows the tab, and the status text changes with it.
        Assert.AreSame(Frm.TabPage杭式, Frm.GroupBox計算方法.Parent)
        Assert.IsTrue(Frm.Radio2列.Enabled)
        Frm.TabControl設計.SelectedTab = Frm.TabPage矢板式
        Assert.AreSame(Frm.TabPage矢板式, Frm.GroupBox杭式安全率.Parent)
        Assert.AreEqual("安全率(鋼管矢板支持力)", Frm.GroupBox杭式安全率.Text)
        Assert.AreEqual("矢板式の設計条件を設定してください", Frm.ToolStripStatusLabel1.Text)
        Frm.TabControl設計.SelectedTab = Frm.TabPage共通
        Assert.AreEqual("設計条件を設定してください", Frm.ToolStripStatusLabel1.Text)
    End Sub

    ' 沈下によるデータ移動: ブロック、検討点、荷重と範囲の標高が沈下量だけ下がり、水深は深くなる
    <Test, Order(4)>
    Public Sub SettlementMovesEveryLevel()
        Frm.ToolStripButton設計.PerformClick()
        ' Sets up a 6 m wide, 5 m high block with bottom level -4 and a manually edited check
        ' point at (6, -4), so every level can be traced through a 0.25 m settlement.
        Blk(0).ini() : Blk(0).UseFlg = 1 : Blk(0).NP = 4 : Blk(0).GY = -4
        Blk(0).P(0) = New Drawing.PointF(0, 0) : Blk(0).P(1) = New Drawing.PointF(6, 0)
        Blk(0).P(2) = New Drawing.PointF(6, 5) : Blk(0).P(3) = New Drawing.PointF(0, 5)
        F.frmTab壁体構成.Chk検討点手動編集.Checked = True : KP(1).PA = New Drawing.PointF(6, -4)
        ' 画面に出ていない検討ケース c の波圧と他外力
        Dim c As Integer = If(Frm.OldRadio共通検討No = 1, 0, 1)
        Kento(c).Sw = 1 : Kento(c).P(7) = 1 : Ha(c).SH = 8
        PEtc集中(c, 0).P(0) = 10 : PEtc集中(c, 0).Y(0) = 0.5
        PEtc分布V(c, 0).P(0) = 3 : PEtc分布V(c, 0).H = 1
        Frm.SetValue()
        F.frmTab外力諸元.RadioHanniSes_JogenSw1.Checked = True
        F.frmTab外力諸元.TxtHanniSes_JogenHM.Text = "0.8"
        Frm.TxtGName.Text = "沈下前の入力"
        Dim D As frm沈下によるデータ移動 = F.frm沈下によるデータ移動
        ' Once the dialog is shown, it receives 0.25 and OK is pressed; EndType 0 below is the
        ' result the test expects for OK.
        WhenShown(D, Sub()
                         D.TxtTinka.Text = "0.25"
                         D.ButtonOK.PerformClick()
                     End Sub)
        Frm.沈下によるデータ移動ToolStripMenuItem.PerformClick()
        Assert.AreEqual(0, D.EndType)
        ' Worked numbers: every level drops by 0.25. GY goes -4 → -4.25, the top 1 → 0.75, the
        ' concentrated load level 0.5 → 0.25, the distributed H 1 → 0.75 and the range upper limit
        ' 0.8 → 0.55, while the water depth SH grows 8 → 8.25.
        Assert.AreEqual(-4.25, Blk(0).GY, 0.000001)
        Assert.AreEqual(-4.25, KP(1).PA.Y, 0.0001)
        Assert.AreEqual(0.75, TenbaLv, 0.000001)
        Assert.AreEqual(-4.25, TeimenLv, 0.000001)
        Assert.AreEqual(8.25, Ha(c).SH, 0.000001)
        Assert.AreEqual(0.25, PEtc集中(c, 0).Y(0), 0.000001)
        Assert.AreEqual(0.75, PEtc分布V(c, 0).H, 0.000001)
        Assert.AreEqual(0.55, HanniSei.JogenHM, 0.000001)
        Assert.AreEqual("0.550", F.frmTab外力諸元.TxtHanniSes_JogenHM.Text)
        Assert.AreEqual(1, DataFlg)
        ' 開く前の画面の入力も残る
        Assert.AreEqual("沈下前の入力", Jo.GName)
        Assert.IsTrue(Frm.TabControl設計.Visible)
        F.frmTab壁体構成.Chk検討点手動編集.Checked = False
    End Sub

    ' オプション－共通 / オプション－杭式: OK で表示していた値が変わる
    <Test, Order(5)>
    Public Sub OptionDialogsChangeTheDataTheyShow()
        Frm.ToolStripButton設計.PerformClick()
        Frm.TabControl設計.SelectedTab = Frm.TabPage共通
        ' Starts from WXYSw = 0 and DataFlg = 0, so the dialog must show option 0 and OK must set
        ' both values to 1.
        Jo.WXYSw = 0 : DataFlg = 0
        Dim O As frmOption共通 = F.frmOption共通
        Dim Shown As Boolean
        WhenShown(O, Sub()
                         Shown = O.RadioWXYSw0.Checked
                         O.RadioWXYSw1.Checked = True
                         O.ButtonOK.PerformClick()
                     End Sub)
        Frm.BtnOption共通.PerformClick()
        Assert.IsTrue(Shown)
        Assert.AreEqual(1, Jo.WXYSw)
        Assert.AreEqual(1, DataFlg)

        Frm.Radio杭式.Checked = True
        Frm.TabControl設計.SelectedTab = Frm.TabPage杭式
        ' Seeds Z490(1) with 185 so the dialog's text box shows it came from the data, and seeds 0
        ' so that 0.7 is a real change.
        Kui.Z490(1) = 185 : Kui.KT_Osikomi_TeidanL(2) = 0
        Dim K As frmOption杭式 = F.frmOption杭式
        Dim Was As String = ""
        WhenShown(K, Sub()
                         Was = K.txt490_1.Text
                         K.txt490_1.Text = "210"
                         K.TxtSTD20.Text = "0.7"
                         K.ButtonOK.PerformClick()
                     End Sub)
        Frm.Button5.PerformClick()
        Assert.AreEqual("185", Was)
        Assert.AreEqual(210, Kui.Z490(1), 0.000001)
        Assert.AreEqual(0.7, Kui.KT_Osikomi_TeidanL(2), 0.000001)
    End Sub

    ' 部分係数詳細 ×4 と単位体積重量の詳細ボタンがそれぞれのダイアログを開く
    <Test, Order(6)>
    Public Sub DetailButtonsOpenTheirDialogs()
        Frm.ToolStripButton設計.PerformClick()
        Dim Opened As New List(Of String)
        ' Selects the page, arms a timer that records the dialog's Name and closes it, clicks the
        ' button and stops the timers, so no poll is left for the next dialog.
        Dim Open = Sub(Dlg As Form, Page As TabPage, Btn As Button)
                       Frm.TabControl設計.SelectedTab = Page
                       WhenShown(Dlg, Sub()
                                          Opened.Add(Dlg.Name)
                                          Dlg.Close()
                                      End Sub)
                       Btn.PerformClick()
                       StopTimers()
                   End Sub
        ' Each detail button is clicked with the type and H19/H30 radios that enable it, as the
        ' method-radio test above shows.
        Frm.Radio重力式.Checked = True
        Frm.RadioBubunH19.Checked = True
        Open(F.frm部分係数H19重, Frm.TabPage重力式, Frm.Btn部分係数詳細重力H19)
        Frm.RadioBubunH30.Checked = True
        Open(F.frm部分係数H30重, Frm.TabPage重力式, Frm.Btn部分係数詳細重力H30)
        Open(F.frm単位体積重量, Frm.TabPage共通, Frm.Button4)
        Frm.Radio杭式.Checked = True
        Open(F.frm部分係数H30杭, Frm.TabPage杭式, Frm.Btn部分係数詳細H30杭式)
        Frm.RadioBubunH19.Checked = True
        Open(F.frm部分係数H19杭, Frm.TabPage杭式, Frm.Btn部分係数詳細H19杭式)
        CollectionAssert.AreEqual({"frm部分係数H19重", "frm部分係数H30重", "frm単位体積重量", "frm部分係数H30杭", "frm部分係数H19杭"}, Opened)
        Frm.RadioAnzen.Checked = True
        Frm.TabControl設計.SelectedTab = Frm.TabPage共通
    End Sub

    ' 他外力のページへ移っても、選んでいた検討ケースのまま (起動直後はどのラジオも未選択で No1)
    <Test, Order(7)>
    Public Sub ArrivingOnAnOtherLoadPageKeepsTheCase()
        Dim T As frmTab外力諸元 = F.frmTab外力諸元
        Frm.ToolStripButton外力.PerformClick()
        T.TabControl外力.SelectedTab = T.TabPage土圧
        ' Both cases on, both case radios cleared and OldRadio共通検討No at 0, as right after
        ' start-up; each 他外力 page must then keep case No1.
        Kento(0).Sw = 1 : Kento(1).Sw = 1 : Frm.OldRadio共通検討No = 0
        For Each r In {T.Radio共通検討No1, T.Radio共通検討No2}
            r.Checked = False
        Next
        For Each Page In {T.TabPage他外力集中, T.TabPage他外力分布H, T.TabPage他外力分布V}
            T.TabControl外力.SelectedTab = Page
            Assert.AreEqual(0, Frm.OldRadio共通検討No, Page.Name)
            Assert.IsTrue(T.Radio共通検討No1.Checked, Page.Name)
        Next
        Frm.ToolStripButton設計.PerformClick()
    End Sub

    ' ヘルプ: 文書と URL はデスクトップのビューアへ(Linux では xdg-open)
    <Test, Order(7)>
    Public Sub HelpMenuHandsDocumentsAndPagesToTheViewer()
        ' Runs only where the path separator is '/', because it relies on a shell script found
        ' through PATH.
        If System.IO.Path.DirectorySeparatorChar = "\"c Then Assert.Ignore("xdg-open は Linux のみ")
        Dim Bin As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "sekkei-xdg")
        Dim Log As String = System.IO.Path.Combine(Bin, "opened.txt")
        System.IO.Directory.CreateDirectory(Bin)
        ' The script named xdg-open appends its first argument as one line to opened.txt. Its
        ' folder goes first on PATH for the four clicks, and PATH is restored afterwards.
        System.IO.File.WriteAllText(System.IO.Path.Combine(Bin, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s\n' ""$1"" >> """ & Log & """" & vbLf)
        Process.Start("chmod", "+x " & System.IO.Path.Combine(Bin, "xdg-open")).WaitForExit()
        If System.IO.File.Exists(Log) Then System.IO.File.Delete(Log)
        Dim Path As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & Path)
        For Each M As ToolStripItem In {Frm.操作説明HToolStripMenuItem, Frm.商品概説GToolStripMenuItem, Frm.よくあるご質問ToolStripMenuItem, Frm.更新履歴の確認ToolStripMenuItem}
            M.PerformClick()
        Next
        Environment.SetEnvironmentVariable("PATH", Path)
        ' Expected: two PDF paths under Kyo_PATH, a fixed FAQ address, and the line at index 6 of
        ' AutoVerUp.inf.
        Dim Opened As String() = {}
        ' Waits up to 100 × 50 ms = 5 s for four lines, because the launched processes may still
        ' be writing.
        For w As Integer = 1 To 100
            If System.IO.File.Exists(Log) Then Opened = System.IO.File.ReadAllLines(Log, System.Text.Encoding.UTF8)
            If Opened.Length >= 4 Then Exit For
            Threading.Thread.Sleep(50)
        Next
        ' xdg-open は並行して走るので順不同
        CollectionAssert.AreEquivalent({Kyo_PATH & "/胸壁操作説明.pdf", Kyo_PATH & "/胸壁商品概説.pdf",
            "https://www.vendor-site.example/products/k24/faq.htm",
            System.IO.File.ReadAllLines(System.IO.Path.Combine(Kyo_PATH, "AutoVerUp.inf"))(6)}, Opened)
    End Sub

    ' バージョン情報、起動時チェックの切替は終了時に保存、システムの終了
    <Test, Order(8)>
    Public Sub AboutBoxVersionCheckToggleAndExit()
        ' Armed before the click because the version dialog is modal; the timer closes it so the
        ' menu click returns.
        WhenShown(F.frmAbout, Sub() F.frmAbout.Close())
        Frm.ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.PerformClick()
        Dim Was As Boolean = g_VerCheckFlag
        Frm.起動時に最新バージョンをチェックToolStripMenuItem.PerformClick()
        Assert.AreEqual(Not Was, g_VerCheckFlag)
        Assert.AreEqual(g_VerCheckFlag, Frm.起動時に最新バージョンをチェックToolStripMenuItem.Checked)
        ' The exit item disposes Frm, so this test has the highest Order; a later fixture's Start
        ' rebuilds the tab forms that went with it.
        SP_MODE = -1
        Frm.システムの終了XToolStripMenuItem.PerformClick()
        Assert.IsTrue(Frm.IsDisposed)
        ' On exit the toggled flag is saved under the WKYOX3 settings; the old value is then
        ' written back to both the variable and the stored setting.
        Assert.AreEqual(Not Was, CBool(GetSetting("WKYOX3", "Settings", "VerCheckFlag", "False")))
        g_VerCheckFlag = Was
        SaveSetting("WKYOX3", "Settings", "VerCheckFlag", Was)
    End Sub
End Class
