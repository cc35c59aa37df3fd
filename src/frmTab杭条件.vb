Partial Public Class frmTab杭条件
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field kind sends its own message number, 0 to 20, to frmMain. Each handler covers that
    ''' field in all six rows, so a new row's control must be added to every Handles list.
    ''' </summary>
    Private Sub Cmb上杭_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb杭種本6.GotFocus, Cmb杭種本5.GotFocus, Cmb杭種本4.GotFocus, Cmb杭種本1.GotFocus, Cmb杭種本3.GotFocus, Cmb杭種本2.GotFocus
        frmMain.Disp_杭寸法Message(0)
    End Sub

    Private Sub Cmb継手杭_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb杭種継6.GotFocus, Cmb杭種継5.GotFocus, Cmb杭種継4.GotFocus, Cmb杭種継1.GotFocus, Cmb杭種継3.GotFocus, Cmb杭種継2.GotFocus
        frmMain.Disp_杭寸法Message(1)
    End Sub

    Private Sub Txt杭間隔_GotFocus(sender As Object, e As System.EventArgs) Handles Txt杭間隔6.GotFocus, Txt杭間隔5.GotFocus, Txt杭間隔4.GotFocus, Txt杭間隔1.GotFocus, Txt杭間隔3.GotFocus, Txt杭間隔2.GotFocus
        frmMain.Disp_杭寸法Message(2)
    End Sub

    Private Sub Txt杭長_GotFocus(sender As Object, e As System.EventArgs) Handles Txt杭長6.GotFocus, Txt杭長5.GotFocus, Txt杭長4.GotFocus, Txt杭長1.GotFocus, Txt杭長3.GotFocus, Txt杭長2.GotFocus
        frmMain.Disp_杭寸法Message(3)
    End Sub

    Private Sub Txt埋め込み長_GotFocus(sender As Object, e As System.EventArgs) Handles Txt埋込長6.GotFocus, Txt埋込長5.GotFocus, Txt埋込長4.GotFocus, Txt埋込長1.GotFocus, Txt埋込長3.GotFocus, Txt埋込長2.GotFocus
        frmMain.Disp_杭寸法Message(4)
    End Sub

    Private Sub Txt傾斜角_GotFocus(sender As Object, e As System.EventArgs) Handles Txt傾斜角6.GotFocus, Txt傾斜角5.GotFocus, Txt傾斜角4.GotFocus, Txt傾斜角1.GotFocus, Txt傾斜角3.GotFocus, Txt傾斜角2.GotFocus
        frmMain.Disp_杭寸法Message(5)
    End Sub

    ''' <summary>
    ''' Outer diameter and series share message 6.
    ''' </summary>
    Private Sub Cmb外径and系列_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb系列6.GotFocus, Cmb外径6.GotFocus, Cmb系列5.GotFocus, Cmb外径5.GotFocus, Cmb系列4.GotFocus, Cmb外径4.GotFocus, Cmb系列1.GotFocus, Cmb外径1.GotFocus, Cmb系列3.GotFocus, Cmb外径3.GotFocus, Cmb系列2.GotFocus, Cmb外径2.GotFocus
        frmMain.Disp_杭寸法Message(6)
    End Sub

    Private Sub Txt外径直接_GotFocus(sender As Object, e As System.EventArgs) Handles Txt外径直接6.GotFocus, Txt外径直接5.GotFocus, Txt外径直接4.GotFocus, Txt外径直接1.GotFocus, Txt外径直接3.GotFocus, Txt外径直接2.GotFocus
        frmMain.Disp_杭寸法Message(7)
    End Sub

    Private Sub Cmb杭厚本_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb杭厚本6.GotFocus, Cmb杭厚本5.GotFocus, Cmb杭厚本4.GotFocus, Cmb杭厚本1.GotFocus, Cmb杭厚本3.GotFocus, Cmb杭厚本2.GotFocus
        frmMain.Disp_杭寸法Message(8)
    End Sub

    Private Sub Txt杭厚直接本_GotFocus(sender As Object, e As System.EventArgs) Handles Txt杭厚直接本6.GotFocus, Txt杭厚直接本5.GotFocus, Txt杭厚直接本4.GotFocus, Txt杭厚直接本1.GotFocus, Txt杭厚直接本3.GotFocus, Txt杭厚直接本2.GotFocus
        frmMain.Disp_杭寸法Message(9)
    End Sub

    Private Sub Cmb杭厚継_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb杭厚継6.GotFocus, Cmb杭厚継5.GotFocus, Cmb杭厚継4.GotFocus, Cmb杭厚継1.GotFocus, Cmb杭厚継3.GotFocus, Cmb杭厚継2.GotFocus
        frmMain.Disp_杭寸法Message(10)
    End Sub

    Private Sub Txt杭厚直接継_GotFocus(sender As Object, e As System.EventArgs) Handles Txt杭厚直接継6.GotFocus, Txt杭厚直接継5.GotFocus, Txt杭厚直接継4.GotFocus, Txt杭厚直接継1.GotFocus, Txt杭厚直接継3.GotFocus, Txt杭厚直接継2.GotFocus
        frmMain.Disp_杭寸法Message(11)
    End Sub

    Private Sub Txt継手位置_GotFocus(sender As Object, e As System.EventArgs) Handles Txt継手位置6.GotFocus, Txt継手位置5.GotFocus, Txt継手位置4.GotFocus, Txt継手位置1.GotFocus, Txt継手位置3.GotFocus, Txt継手位置2.GotFocus
        frmMain.Disp_杭寸法Message(12)
    End Sub

    Private Sub Txt継手位置応力低減率1_GotFocus(sender As Object, e As System.EventArgs) Handles Txt継手位置応力低減率6.GotFocus, Txt継手位置応力低減率5.GotFocus, Txt継手位置応力低減率4.GotFocus, Txt継手位置応力低減率1.GotFocus, Txt継手位置応力低減率3.GotFocus, Txt継手位置応力低減率2.GotFocus
        frmMain.Disp_杭寸法Message(13)
    End Sub

    Private Sub TxtH鋼高さ_GotFocus(sender As Object, e As System.EventArgs) Handles TxtH鋼高さ6.GotFocus, TxtH鋼高さ5.GotFocus, TxtH鋼高さ4.GotFocus, TxtH鋼高さ1.GotFocus, TxtH鋼高さ3.GotFocus, TxtH鋼高さ2.GotFocus
        frmMain.Disp_杭寸法Message(14)
    End Sub

    Private Sub TxtH鋼幅1_GotFocus(sender As Object, e As System.EventArgs) Handles TxtH鋼幅6.GotFocus, TxtH鋼幅5.GotFocus, TxtH鋼幅4.GotFocus, TxtH鋼幅1.GotFocus, TxtH鋼幅3.GotFocus, TxtH鋼幅2.GotFocus
        frmMain.Disp_杭寸法Message(15)
    End Sub

    Private Sub TxtH鋼ウェブ_GotFocus(sender As Object, e As System.EventArgs) Handles TxtH鋼ウェブ6.GotFocus, TxtH鋼ウェブ5.GotFocus, TxtH鋼ウェブ4.GotFocus, TxtH鋼ウェブ1.GotFocus, TxtH鋼ウェブ3.GotFocus, TxtH鋼ウェブ2.GotFocus
        frmMain.Disp_杭寸法Message(16)
    End Sub

    Private Sub TxtH鋼フランジ_GotFocus(sender As Object, e As System.EventArgs) Handles TxtH鋼フランジ6.GotFocus, TxtH鋼フランジ5.GotFocus, TxtH鋼フランジ4.GotFocus, TxtH鋼フランジ1.GotFocus, TxtH鋼フランジ3.GotFocus, TxtH鋼フランジ2.GotFocus
        frmMain.Disp_杭寸法Message(17)
    End Sub

    Private Sub CmbH鋼設置方向_GotFocus(sender As Object, e As System.EventArgs) Handles CmbH鋼設置方向6.GotFocus, CmbH鋼設置方向5.GotFocus, CmbH鋼設置方向4.GotFocus, CmbH鋼設置方向1.GotFocus, CmbH鋼設置方向3.GotFocus, CmbH鋼設置方向2.GotFocus
        frmMain.Disp_杭寸法Message(18)
    End Sub

    Private Sub TxtJyudanKankaku_GotFocus(sender As Object, e As System.EventArgs) Handles TxtJyudanKankaku.GotFocus
        frmMain.Disp_杭寸法Message(19)
        ' This is the only field on the tab that swaps the diagram. The other handlers change just
        ' the help message. Image.FromFile throws if the file is missing and keeps the file open
        ' while the image is in use.
        Dim oldImg As Image = Me.Pic杭寸法.BackgroundImage
        Dim img As Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH + "/Material/mng杭縦断方向間隔.png")
        Me.Pic杭寸法.BackgroundImage = img
        Me.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        ' The old image is disposed only after the picture box holds the new one, so a repaint
        ' never draws a disposed image; disposing it also releases the file FromFile kept open for
        ' it.
        If oldImg IsNot Nothing AndAlso oldImg IsNot img Then oldImg.Dispose()
    End Sub

    ''' <summary>
    ''' Puts back the layout diagram that matches the column count chosen on frmMain. Any state
    ''' other than the 1- or 2-column radio falls through to the 3-column picture.
    ''' </summary>
    Private Sub TxtJyudanKankaku_LostFocus(sender As Object, e As System.EventArgs) Handles TxtJyudanKankaku.LostFocus
        ' Captured before any branch runs, since each branch replaces BackgroundImage and its img
        ' local is out of scope after End If.
        Dim oldImg As Image = Me.Pic杭寸法.BackgroundImage
        If frmMain.Radio1列.Checked = True Then
            Dim img As Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH + "/Material/mng寸法列1.png")
            Me.Pic杭寸法.BackgroundImage = img
            Me.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        ElseIf frmMain.Radio2列.Checked = True Then
            Dim img As Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH + "/Material/mng寸法列2.png")
            Me.Pic杭寸法.BackgroundImage = img
            Me.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        Else
            Dim img As Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH + "/Material/mng寸法列3.png")
            Me.Pic杭寸法.BackgroundImage = img
            Me.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        End If
        ' Compared with the picture box's current image because the branch locals are no longer in
        ' scope here.
        If oldImg IsNot Nothing AndAlso oldImg IsNot Me.Pic杭寸法.BackgroundImage Then oldImg.Dispose()
    End Sub

    ''' <summary>
    ''' Only rows 2 to 6 are listed here, so row 1 shows no message 20.
    ''' </summary>
    Private Sub TxtJyudanKuiHon2_GotFocus(sender As Object, e As System.EventArgs) Handles TxtJyudanKuiHon6.GotFocus, TxtJyudanKuiHon5.GotFocus, TxtJyudanKuiHon4.GotFocus, TxtJyudanKuiHon3.GotFocus, TxtJyudanKuiHon2.GotFocus
        frmMain.Disp_杭寸法Message(20)
    End Sub


    ''' <summary>
    ''' Selecting fires before the new tab is shown. Only the control is passed on, so Tab切替Action
    ''' cannot cancel the switch through e.
    ''' </summary>
    Private Sub TabControl_Selecting(sender As Object, e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl杭条件.Selecting
        ' CType throws if sender is not a TabControl; only TabControl杭条件 is wired to this handler.
        Dim TC As TabControl = CType(sender, TabControl)
        frmMain.Tab切替Action(TC)
    End Sub


    Private Sub Btn荷重係数杭頭部メイン_Click(sender As Object, e As System.EventArgs) Handles Btn荷重係数杭頭部メイン.Click
        ' Reads the current screen values first so the dialog opens with them. ShowDialog then
        ' blocks until the dialog is closed.
        frmMain.GetValue()
        frm荷重係数杭頭部.ShowDialog()
    End Sub


    Private Sub Btn荷重係数杭頭部他外力_Click(sender As Object, e As System.EventArgs) Handles Btn荷重係数杭頭部他外力.Click
        ' Same order as the main button: read the values first, then open the modal dialog.
        frmMain.GetValue()
        frm荷重係数杭頭部他外力.ShowDialog()
    End Sub

    '   外径のカタログ値を選ぶと、その外径の厚さ (A_Catalog_K.kui) を上杭・継手杭の厚さの一覧にする。Tag は列 (0～5)。
    '   「入力値」(0) では外径・厚さを入力欄で入力する (GetValue もカタログ番号 0 以下で入力値を使う)。
    Private Sub Cmb外径_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb外径1.SelectedIndexChanged, Cmb外径2.SelectedIndexChanged, Cmb外径3.SelectedIndexChanged, Cmb外径4.SelectedIndexChanged, Cmb外径5.SelectedIndexChanged, Cmb外径6.SelectedIndexChanged
        ' Tag indexes the six-element arrays below, so each Cmb外径 control needs a Tag from 0 to 5
        ' in the same order as these arrays, or the lookups throw IndexOutOfRangeException.
        Dim R As Integer = CInt(sender.Tag)
        ' SelectedIndex is -1 when nothing is selected; the <= 0 tests below treat that the same
        ' as the input-value entry at index 0.
        Dim Idx As Integer = sender.SelectedIndex
        Dim Cmb本() As ComboBox = {Cmb杭厚本1, Cmb杭厚本2, Cmb杭厚本3, Cmb杭厚本4, Cmb杭厚本5, Cmb杭厚本6}
        Dim Cmb継() As ComboBox = {Cmb杭厚継1, Cmb杭厚継2, Cmb杭厚継3, Cmb杭厚継4, Cmb杭厚継5, Cmb杭厚継6}
        Dim Txt外径() As TextBox = {Txt外径直接1, Txt外径直接2, Txt外径直接3, Txt外径直接4, Txt外径直接5, Txt外径直接6}
        Dim Txt本() As TextBox = {Txt杭厚直接本1, Txt杭厚直接本2, Txt杭厚直接本3, Txt杭厚直接本4, Txt杭厚直接本5, Txt杭厚直接本6}
        Dim Txt継() As TextBox = {Txt杭厚直接継1, Txt杭厚直接継2, Txt杭厚直接継3, Txt杭厚直接継4, Txt杭厚直接継5, Txt杭厚直接継6}

        ' The main-pile and joint-pile thickness combos of the row get identical lists, and both
        ' start on their first item.
        For Each Cmb As ComboBox In New ComboBox() {Cmb本(R), Cmb継(R)}
            Cmb.Items.Clear()
            If Idx <= 0 Then
                Cmb.Items.Add("入力値")
            Else
                ' Catalog entries are offset by one because item 0 of the outer-diameter combo is
                ' the input-value entry, so index 3 reads Ko_Kui(2) and adds Atsu(0) through
                ' Atsu(ns - 1). With ns = 0 the loop does not run and the combo stays empty.
                For i = 0 To Kui.Ko_Kui(Idx - 1).ns - 1
                    Cmb.Items.Add(Format(Kui.Ko_Kui(Idx - 1).Atsu(i), "0.0"))
                Next
            End If
            ' Setting SelectedIndex to 0 on an empty list throws ArgumentOutOfRangeException, so
            ' an entry with no thicknesses leaves the combo at -1.
            If Cmb.Items.Count > 0 Then Cmb.SelectedIndex = 0
            ' The combos and the thickness text boxes below are shown alternately: combos in
            ' catalog mode, text boxes in input-value mode.
            Cmb.Visible = (Idx > 0)
        Next
        ' The outer-diameter box stays visible in both modes but can be edited only in input-value
        ' mode; this handler writes nothing into it.
        Txt外径(R).Enabled = (Idx <= 0)
        Txt本(R).Visible = (Idx <= 0)
        Txt継(R).Visible = (Idx <= 0)
    End Sub

    '   H形鋼の系列のカタログ値 (A_Catalog_H.kui) を選ぶと高さ・幅・ウェブ・フランジを入れる。「入力値」(0) では入力する。
    Private Sub Cmb系列_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb系列1.SelectedIndexChanged, Cmb系列2.SelectedIndexChanged, Cmb系列3.SelectedIndexChanged, Cmb系列4.SelectedIndexChanged, Cmb系列5.SelectedIndexChanged, Cmb系列6.SelectedIndexChanged
        Dim R As Integer = CInt(sender.Tag)
        Dim Idx As Integer = sender.SelectedIndex
        Dim H() As TextBox = {TxtH鋼高さ1, TxtH鋼高さ2, TxtH鋼高さ3, TxtH鋼高さ4, TxtH鋼高さ5, TxtH鋼高さ6}
        Dim B() As TextBox = {TxtH鋼幅1, TxtH鋼幅2, TxtH鋼幅3, TxtH鋼幅4, TxtH鋼幅5, TxtH鋼幅6}
        Dim W() As TextBox = {TxtH鋼ウェブ1, TxtH鋼ウェブ2, TxtH鋼ウェブ3, TxtH鋼ウェブ4, TxtH鋼ウェブ5, TxtH鋼ウェブ6}
        Dim F() As TextBox = {TxtH鋼フランジ1, TxtH鋼フランジ2, TxtH鋼フランジ3, TxtH鋼フランジ4, TxtH鋼フランジ5, TxtH鋼フランジ6}
        ' This row's four boxes are in the order height, width, web, flange, matching the catalog
        ' fields H, B, t1 and t2 written below.
        Dim Txt() As TextBox = {H(R), B(R), W(R), F(R)}
        If Idx > 0 Then
            ' Uses the same offset by one as the outer-diameter combo, so index 2 reads Hk_Kui(1).
            ' Only element 0 of each catalog array is used, written with one decimal, so 300
            ' becomes "300.0".
            With Kui.Hk_Kui(Idx - 1)
                Txt(0).Text = Format(.H(0), "0.0")
                Txt(1).Text = Format(.B(0), "0.0")
                Txt(2).Text = Format(.t1(0), "0.0")
                Txt(3).Text = Format(.t2(0), "0.0")
            End With
        End If
        ' Catalog mode locks all four boxes. Going back to input-value mode unlocks them with the
        ' last catalog values still in them, since nothing is cleared when Idx <= 0.
        For Each T As TextBox In Txt
            T.Enabled = (Idx <= 0)
        Next
    End Sub

    '   継手杭の種類が「なし」(4) の列は継手の厚さ・位置・低減率を入力しない。
    Private Sub Cmb杭種継_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb杭種継1.SelectedIndexChanged, Cmb杭種継2.SelectedIndexChanged, Cmb杭種継3.SelectedIndexChanged, Cmb杭種継4.SelectedIndexChanged, Cmb杭種継5.SelectedIndexChanged, Cmb杭種継6.SelectedIndexChanged
        Dim R As Integer = CInt(sender.Tag)
        ' Only index 4 counts as no joint; any other index, including -1 with nothing selected,
        ' enables the joint inputs.
        Dim 継手有 As Boolean = (sender.SelectedIndex <> 4)
        Dim PnlA() As Panel = {Pnl継手A1, Pnl継手A2, Pnl継手A3, Pnl継手A4, Pnl継手A5, Pnl継手A6}
        Dim PnlB() As Panel = {Pnl継手B1, Pnl継手B2, Pnl継手B3, Pnl継手B4, Pnl継手B5, Pnl継手B6}
        ' Disabling a panel disables every control on it without changing their values.
        PnlA(R).Enabled = 継手有
        PnlB(R).Enabled = 継手有
    End Sub

    '   杭諸元の直接入力
    Private Sub ChkKuiSyogen_InputSw_CheckedChanged(sender As Object, e As EventArgs) Handles ChkKuiSyogen_InputSw.CheckedChanged
        ' Button15 can be used only while the check box is on.
        Button15.Enabled = ChkKuiSyogen_InputSw.Checked
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        frmMain.GetValue()
        frm杭諸元直接入力.ShowDialog()
    End Sub

    '   打設工法 (Kui.Siji_DasetuPtn: 打撃 0, バイブロハンマ 1, 中堀H24 2, 埋込杭 3, ジャイロ qd=60N 4, 中堀H29 5, ジャイロ qd=4500 6)
    '   を支持力の画面に反映する (Tab切替Action と同じ処理)。
    Private Sub Radio打設工法_CheckedChanged(sender As Object, e As EventArgs) Handles Radio打込工法打撃工法.CheckedChanged, Radio打込工法バイブロハンマ.CheckedChanged, Radio中堀工法H24.CheckedChanged, Radio埋込杭.CheckedChanged, Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.CheckedChanged, Radio中堀工法H29.CheckedChanged, Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.CheckedChanged
        ' CheckedChanged fires on the radio being cleared as well as on the one being set; leaving
        ' early on the cleared one makes the rest run once per switch.
        If sender.Checked = False Then Exit Sub
        ' The pattern number is the radio's position in this array, so the array order fixes the
        ' stored codes; reordering it changes what each Siji_DasetuPtn value means.
        Kui.Siji_DasetuPtn = Array.IndexOf(New RadioButton() {Radio打込工法打撃工法, Radio打込工法バイブロハンマ, Radio中堀工法H24, Radio埋込杭, Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N, Radio中堀工法H29, Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500}, sender)
        frmMain.打設工法RadioButton_Action()
        ' Only pattern 2 needs the extra call, which receives the H24 sub-pattern already stored
        ' in Kui.Siji_NakahoriPtnH24.
        If Kui.Siji_DasetuPtn = 2 Then frmMain.中堀工法H24コントール制御(Kui.Siji_NakahoriPtnH24)
    End Sub

    '   杭頭部の検討内容 (Tag 0～3 安全率法, 10～13 部分係数法) のチェックで杭頭部グリッドの入力欄を切り替える。
    '   表示中の検討方法の欄だけが効く (Tab切替Action と同じ)。
    Private Sub Chk杭頭部検討内容_CheckedChanged(sender As Object, e As EventArgs) Handles Chk杭頭部検討内容安全0.CheckedChanged, Chk杭頭部検討内容安全1.CheckedChanged, Chk杭頭部検討内容安全2.CheckedChanged, Chk杭頭部検討内容安全3.CheckedChanged, Chk杭頭部検討内容部分0.CheckedChanged, Chk杭頭部検討内容部分1.CheckedChanged, Chk杭頭部検討内容部分2.CheckedChanged, Chk杭頭部検討内容部分3.CheckedChanged
        Dim Tag As Integer = CInt(sender.Tag)
        ' For example, with Kento方法 = 1, ticking the Tag 2 box leaves the grid as it is. The Tag
        ' goes to the grid call unchanged, so partial-factor boxes pass 10 to 13.
        If (Tag < 10 And Jo.Kento方法 = 0) Or (Tag >= 10 And (Jo.Kento方法 = 1 Or Jo.Kento方法 = 2)) Then
            frmMain.SetWhiteGray杭頭部グリッド(AeC_GRID杭頭部, Tag, sender.Checked)
        End If
    End Sub

    '   方法Bの詳細: 列ごとのかぶり c(mm) Kui.KT_c、鉄筋径 Kui.KT_Idx (Tek の径の番号)、本数 Kui.KT_Hon (mdl方法B.Cal_Sg の照査に使う)
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Thirteen labels, indices 0 to 12, each "D" followed by the value from Tek.GetKei, so 22
        ' gives "D22". The same strings fill the combo column and serve the reverse lookup after
        ' the dialog closes.
        Dim Kei(12) As String
        For i = 0 To 12
            Kei(i) = "D" & Tek.GetKei(i)
        Next
        ' Pulls the screen into Kui first so the grid is filled from current values.
        frmMain.GetValue()
        Dim f As New frm詳細入力
        f.Make_Grid("方法B詳細", frm詳細入力.列名(Kui.RetuN), {"かぶりc(mm)", "鉄筋径", "鉄筋本数"}, 100)
        With f.AeC_GRID詳細
            .Set_GridofCol_ComboBox(1, Join(Kei, "|"))
            .Set_KetaMoji(0, "0.0", True)
            .Set_KetaMoji(2, "0", True)
            For i = 0 To .RowCount - 1
                .Item(0, i).Value = Format(Kui.KT_c(i), "0.0")
                ' KT_Idx(i) indexes Kei directly, so a stored index outside 0 to 12 throws here.
                .Item(1, i).Value = Kei(Kui.KT_Idx(i))
                .Item(2, i).Value = Format(Kui.KT_Hon(i), "0")
            Next
            ' Kui changes only on OK; Cancel leaves every value as it was.
            If f.ShowDialog() = DialogResult.OK Then
                For i = 0 To .RowCount - 1
                    ' Maps the displayed label back to its index; a blank or unlisted cell gives
                    ' -1, which leaves KT_Idx unchanged.
                    Dim Idx As Integer = Array.IndexOf(Kei, .Item(1, i).Value)
                    ' Hon is a Double working copy of the integer count; it is passed to Get_Cell
                    ' and converted back with CInt afterwards.
                    Dim Hon As Double = Kui.KT_Hon(i)
                    ' Both Get_Cell calls sit inside the condition and run on every row, since +
                    ' and Or evaluate both operands. DataFlg becomes 1 when their sum is positive
                    ' or the diameter moved to another valid entry.
                    If f.Get_Cell(Kui.KT_c(i), i, 0, 1) + f.Get_Cell(Hon, i, 2, 0) > 0 Or (Idx >= 0 And Idx <> Kui.KT_Idx(i)) Then DataFlg = 1
                    ' CInt rounds halves to the even integer, so 2.5 gives 2 and 3.5 gives 4.
                    Kui.KT_Hon(i) = CInt(Hon)
                    If Idx >= 0 Then Kui.KT_Idx(i) = Idx
                Next
            End If
        End With
        ' A form shown with ShowDialog is not disposed when it closes, so the instance made with
        ' New is released here.
        f.Dispose()
    End Sub

    '   土質条件: 列 (RadioDositu, Tag 0～5) と状態 (RadioDosituJo, Tag 0 常時 1 地震時 2 異常時) を切り替えると、
    '   表示中の土層を Dositu_Input へ戻してから選んだ列・状態の土層を表示する。
    Private Sub RadioDositu_CheckedChanged(sender As Object, e As EventArgs) Handles RadioDositu1.CheckedChanged, RadioDositu2.CheckedChanged, RadioDositu3.CheckedChanged, RadioDositu4.CheckedChanged, RadioDositu5.CheckedChanged, RadioDositu6.CheckedChanged, RadioDosituJo0.CheckedChanged, RadioDosituJo1.CheckedChanged, RadioDosituJo2.CheckedChanged
        If sender.Checked = False Then Exit Sub
        ' Starts from the displayed column and state and replaces only the one that the clicked
        ' group controls.
        Dim R As Integer = OldRadio土質杭列数No
        Dim J As Integer = OldRadio土質状態No
        If sender Is RadioDosituJo0 Or sender Is RadioDosituJo1 Or sender Is RadioDosituJo2 Then
            J = CInt(sender.Tag)
        Else
            R = CInt(sender.Tag)
        End If
        ' Re-checking the pair already shown, such as column 2 state 0 while 2/0 is displayed,
        ' returns here without saving and reloading the grid.
        If R = OldRadio土質杭列数No And J = OldRadio土質状態No Then Exit Sub

        ' The save uses the old indices and must run before they are updated; saving afterwards
        ' would write the edits into the newly chosen slot and lose them from the old one.
        frmMain.Get_Grid_土質(AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No)
        OldRadio土質杭列数No = R
        OldRadio土質状態No = J
        frmMain.Set_Grid_土質(AeC_GRID土層, R, J)
        frmMain.Disp列状態(R, J, Lbl選択状態)
    End Sub

    Private Sub Btn土質AllCopy_Click(sender As Object, e As EventArgs) Handles Btn土質AllCopy.Click
        ' Only OK proceeds; Cancel or closing the box changes nothing.
        If MsgBox("現列の土質条件をすべての列に適用します。よろしいですか", MsgBoxStyle.OkCancel, "確認") = MsgBoxResult.Ok Then
            土質Copy(True)
        End If
    End Sub

    Private Sub Btn土質状態Copy_Click(sender As Object, e As EventArgs) Handles Btn土質状態Copy.Click
        If MsgBox("現在の状態の土質条件を他の状態に適用します。よろしいですか", MsgBoxStyle.OkCancel, "確認") = MsgBoxResult.Ok Then
            土質Copy(False)
        End If
    End Sub

    ''' <summary>
    ''' 表示中の土層を Dositu_Input へ戻してから、AllRetu = True なら現列の3状態を他の列へ、
    ''' False なら現在の状態を同じ列の他の状態へ写す。
    ''' </summary>
    Friend Sub 土質Copy(ByVal AllRetu As Boolean)
        Dim R As Integer = OldRadio土質杭列数No
        Dim J As Integer = OldRadio土質状態No
        ' Flushes the grid first so unsaved edits in the displayed slot are part of what is
        ' copied.
        frmMain.Get_Grid_土質(AeC_GRID土層, R, J)
        For i = 0 To RETUMAX - 1
            For k = 0 To 2
                If AllRetu And i <> R Then
                    ' Copies each state of column R to the same state of every other column; with
                    ' RETUMAX = 6 and R = 1, that is 5 columns × 3 states = 15 copies, and column
                    ' R itself is skipped.
                    Dositu_Input(i, k).Copy(Dositu_Input(R, k))
                ElseIf Not AllRetu And i = R And k <> J Then
                    ' Copies only within column R: state J goes to the other two states, 2 copies
                    ' in all.
                    Dositu_Input(i, k).Copy(Dositu_Input(R, J))
                End If
            Next
        Next
        ' Set on every call. The grid is not reloaded because it shows slot (R, J), the copy
        ' source, which this routine does not change.
        DataFlg = 1
    End Sub
End Class
