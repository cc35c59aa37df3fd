''' <summary>
''' Holder of the 外力諸元 pages. The form itself is never shown: frmMain adopts TabControl外力,
''' and SetValue / GetValue write and read its controls for the case OldRadio共通検討No.
''' </summary>
Public Class frmTab外力諸元

    Public Sub New()
        InitializeComponent()

        ' frmMain builds these grids under their GardeNia_ names and fills and reads them under
        ' their AeC_ names, so each pair is one control.
        GardeNia_GRID他外力集中分布検討ケース = AeC_GRID他外力集中分布検討ケース
        GardeNia_GRID他外力集中 = AeC_GRID他外力集中
        GardeNia_GRID他外力分布1 = AeC_GRID他外力分布1
        GardeNia_GRID他外力分布2 = AeC_GRID他外力分布2
        GardeNia_GRID他外力分布3 = AeC_GRID他外力分布3
        GardeNia_GRID他外力杭部分1 = AeC_GRID他外力杭部分1
        GardeNia_GRID他外力杭部分2 = AeC_GRID他外力杭部分2
        GardeNia_GRID他外力杭部分3 = AeC_GRID他外力杭部分3
        GardeNia_GRID他外力杭部分4 = AeC_GRID他外力杭部分4
        GardeNia_GRID他外力杭部分5 = AeC_GRID他外力杭部分5
        GardeNia_GRID他外力杭部分6 = AeC_GRID他外力杭部分6
        Make_Grid_揚圧力()

        Join入力(TabControl外力)
    End Sub

    ''' <summary>
    ''' The main window once it has adopted TabControl外力 (frmMain Load); Nothing before that.
    ''' </summary>
    Private ReadOnly Property Main() As frmMain
        Get
            Return TryCast(TabControl外力.Parent, frmMain)
        End Get
    End Property

    ''' <summary>
    ''' Every input marks the data as changed when the user edits it; the case selector only
    ''' switches cases. Text boxes whose Tag holds a format are shown in it on Leave.
    ''' </summary>
    Private Sub Join入力(ByVal Parent As Control)
        For Each Ctl As Control In Parent.Controls
            If Ctl Is Panel検討No選択共通部 Then Continue For
            If TypeOf Ctl Is TextBox Then
                AddHandler Ctl.Leave, AddressOf Txt_Leave
                AddHandler Ctl.MouseDown, AddressOf Txt_MouseDown
            ElseIf TypeOf Ctl Is RadioButton OrElse TypeOf Ctl Is CheckBox Then
                AddHandler Ctl.Click, AddressOf 入力_Changed
            ElseIf TypeOf Ctl Is DataGridView Then
                AddHandler CType(Ctl, DataGridView).CellEndEdit, AddressOf 入力_Changed
            End If
            Join入力(Ctl)
        Next
    End Sub

    Private Sub 入力_Changed(sender As Object, e As EventArgs)
        DataFlg = 1
    End Sub

    Private Sub Txt_Leave(sender As Object, e As EventArgs)
        Dim Box As TextBox = CType(sender, TextBox)
        If Box.Modified Then DataFlg = 1
        If Box.Tag IsNot Nothing Then Box.Text = Format(Val(Box.Text), CStr(Box.Tag))
    End Sub

    Private Sub Txt_MouseDown(sender As Object, e As MouseEventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Selected, not Selecting, so that Tab切替Action sees the page being opened.
    ''' </summary>
    Private Sub TabControl外力_Selected(sender As Object, e As TabControlEventArgs) Handles TabControl外力.Selected
        If Main IsNot Nothing Then Main.Tab切替Action(TabControl外力)
    End Sub

    Private Sub TabControl外力_ParentChanged(sender As Object, e As EventArgs) Handles TabControl外力.ParentChanged
        If Main IsNot Nothing Then Main.Join外力諸元(Me)
    End Sub

    ''' <summary>
    ''' Tag is the zero-based case. A click by the user stores the shown case first; when
    ''' Tab切替Action has already moved OldRadio共通検討No and checks the radio, the case is only
    ''' shown.
    ''' </summary>
    Private Sub Radio共通検討No_CheckedChanged(sender As Object, e As EventArgs) Handles Radio共通検討No1.CheckedChanged, Radio共通検討No2.CheckedChanged, Radio共通検討No3.CheckedChanged, Radio共通検討No4.CheckedChanged, Radio共通検討No5.CheckedChanged, Radio共通検討No6.CheckedChanged, Radio共通検討No7.CheckedChanged, Radio共通検討No8.CheckedChanged, Radio共通検討No9.CheckedChanged, Radio共通検討No10.CheckedChanged
        Dim Radio As RadioButton = CType(sender, RadioButton)
        If Radio.Checked = False Or Main Is Nothing Then Exit Sub
        Dim No As Integer = CInt(Radio.Tag)
        If Main.OldRadio共通検討No <> No Then
            Main.GetValue()
            Main.OldRadio共通検討No = No
        End If
        Main.SetValue()
        Lbl選択中検討No.Text = "「No" & No + 1 & "」選択中"
    End Sub

    Private Sub Radio波圧式_CheckedChanged(sender As Object, e As EventArgs) Handles Radio波圧重複波.CheckedChanged, Radio波圧砕波.CheckedChanged, Radio波圧合田式港湾.CheckedChanged, Radio波圧合田式漁港.CheckedChanged, Radio津波谷本式.CheckedChanged, Radio津波修正谷本式.CheckedChanged, Radio津波静水圧差による算定式.CheckedChanged, Radio水工研提案式.CheckedChanged, Radio谷本式消波ブロック被覆堤.CheckedChanged, Radioフルード数による算定法.CheckedChanged, Radio津波遡上水深による算定法.CheckedChanged
        Dim Radio As RadioButton = CType(sender, RadioButton)
        If Radio.Checked Then Show波圧式Group(CInt(Radio.Tag))
    End Sub

    ''' <summary>
    ''' Shows the one stacked group that formula Siki (HaName index) needs. The incident tsunami
    ''' height aI goes into the group of each formula that uses it. Like SetValue, only the two
    ''' 合田式 choose between H0' and Hmax.
    ''' </summary>
    Friend Sub Show波圧式Group(ByVal Siki As Integer)
        Dim Group As GroupBox
        Select Case Siki
            Case 0, 1, 2, 8
                Group = Group波圧式
            Case 3, 4
                Group = Group谷本式_修正谷本式
            Case 5
                Group = Group静水圧差による算定式
            Case 6
                Group = Group水工研提案式
            Case 7
                Group = Group谷本式消波ブロック被覆堤
            Case 9
                Group = Groupフルード数による算定法
            Case Else
                Group = Group津波遡上水深による算定法
        End Select
        For Each G As GroupBox In New GroupBox() {Group波圧式, Group谷本式_修正谷本式, Group静水圧差による算定式, Group水工研提案式, Group谷本式消波ブロック被覆堤, Groupフルード数による算定法, Group津波遡上水深による算定法}
            G.Visible = G Is Group
        Next
        Panel入射津波高.Parent = Group
        Panel入射津波高.Visible = (Siki = 3 Or Siki = 4 Or Siki = 6 Or Siki = 7)
        If Siki = 2 Or Siki = 8 Then
            LblH0D.Visible = (Siki = 8)
            txtH0D.Visible = (Siki = 8)
            LblHmax.Visible = (Siki = 2)
            txtHmax.Visible = (Siki = 2)
        End If
    End Sub

    ''' <summary>
    ''' Each switch enables the input it selects, the same states SetValue gives.
    ''' </summary>
    Private Sub Sw_CheckedChanged(sender As Object, e As EventArgs) Handles RadioHanniHa_JogenSw0.CheckedChanged, RadioHanniHa_JogenSw1.CheckedChanged, RadioHanniDo_KagenSw0.CheckedChanged, RadioHanniDo_KagenSw1.CheckedChanged, RadioRmdSw0.CheckedChanged, RadioRmdSw1.CheckedChanged, RadioRmdSw2.CheckedChanged, chk衝撃砕波.CheckedChanged, RadioFrSw0.CheckedChanged, RadioFrSw1.CheckedChanged, RadioFrSw2.CheckedChanged, RadioYoTeigenOff.CheckedChanged, RadioYoTeigenOn.CheckedChanged, Radio連動0.CheckedChanged, Radio連動1.CheckedChanged, RadioHanniSes_JogenSw0.CheckedChanged, RadioHanniSes_JogenSw1.CheckedChanged, RadioHanniSes_KagenSw0.CheckedChanged, RadioHanniSes_KagenSw1.CheckedChanged, RadioJibanHSw0.CheckedChanged, RadioJibanHSw1.CheckedChanged, RadioHanniDos_JogenSw0.CheckedChanged, RadioHanniDos_JogenSw1.CheckedChanged, RadioHanniDos_KagenSw0.CheckedChanged, RadioHanniDos_KagenSw1.CheckedChanged, RadioHanniEtcB_JogenSw0.CheckedChanged, RadioHanniEtcB_JogenSw1.CheckedChanged, RadioHanniEtcB_KagenSw0.CheckedChanged, RadioHanniEtcB_KagenSw1.CheckedChanged
        TextBox89.Enabled = RadioHanniHa_JogenSw1.Checked
        TextBox4.Enabled = RadioHanniDo_KagenSw1.Checked
        txtRmd1.Enabled = RadioRmdSw0.Checked
        txtRmd2.Enabled = RadioRmdSw0.Checked
        txtRmd3.Enabled = RadioRmdSw0.Checked
        txtH0D.Enabled = Not RadioRmdSw0.Checked
        txtHmax.Enabled = Not RadioRmdSw0.Checked
        Group衝撃砕波.Enabled = chk衝撃砕波.Checked
        TxtUUU.Enabled = RadioFrSw0.Checked
        TxtFrInp.Enabled = RadioFrSw1.Checked
        TxtYoTeigenN.Enabled = RadioYoTeigenOn.Checked
        Btn前趾点編集.Enabled = Radio連動1.Checked
        Btn後趾点編集.Enabled = Radio連動1.Checked
        If sender Is Radio連動0 And Radio連動0.Checked And Main IsNot Nothing Then Yo.Rendo = 0 : frmTab壁体構成.ViewALL(1)
        TxtHanniSes_JogenHM.Enabled = RadioHanniSes_JogenSw1.Checked
        TxtHanniSes_KagenHM.Enabled = RadioHanniSes_KagenSw1.Checked
        TxtJibanHValue.Enabled = RadioJibanHSw1.Checked
        TxtHanniDos_JogenHM.Enabled = RadioHanniDos_JogenSw1.Checked
        TxtHanniDos_KagenHM.Enabled = RadioHanniDos_KagenSw1.Checked
        TxtHanniEtcB_JogenHM.Enabled = RadioHanniEtcB_JogenSw1.Checked
        TxtHanniEtcB_KagenHM.Enabled = RadioHanniEtcB_KagenSw1.Checked
    End Sub

    ''' <summary>
    ''' Froude number Fr = U / √(g h) of the tsunami flow for the フルード数による算定法: U is the
    ''' flow velocity (m/s) and h the inundation depth (m) above the ground. Rounded to 0.001 by
    ''' funMarume with mode Sw. No depth gives 0.
    ''' </summary>
    Public Function Cal_Fr(ByVal U As Double, ByVal h As Double, ByVal Sw As Integer) As Double
        If h <= 0.0 Then Return 0.0
        Return funMarume(U / Math.Sqrt(GGG * h), 0.001, Sw)
    End Function

    ''' <summary>
    ''' Shows the Froude number the calculation will use for the case shown (depth from the case's
    ''' water level DL(0) down to the ground entered here).
    ''' </summary>
    Private Sub TxtFr_Leave(sender As Object, e As EventArgs) Handles TxtUUU.Leave, TxtFr地盤高.Leave
        If Main Is Nothing Then Exit Sub
        LblFrCal.Text = Format(Cal_Fr(Val(TxtUUU.Text), Kento(Main.OldRadio共通検討No).DL(0) - Val(TxtFr地盤高.Text), 0), "0.000")
    End Sub

    ''' <summary>
    ''' The pile-part distributed load grids: 10 rows of position and load, laid out like the
    ''' horizontal distributed load grids (row header and columns from Panel他外力分布HNo/HY,
    ''' rows from Panel他外力集中VH行).
    ''' </summary>
    Public Sub Make_Grid_他外力杭分布(ByVal Grid As GARDENIA_GRID)
        Dim W_Wide As Single = 0
        Dim W_Height As Single = 0

        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.ColumnCount = 2
        Grid.RowCount = 10
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersWidth = Panel他外力分布HNo.Width - 1
        Grid.Columns(0).HeaderText = "位置(m)"
        Grid.Columns(1).HeaderText = "作用力(kN/m2)"
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = Panel他外力集中VH行.Height - 1
            W_Height += Grid.Rows(i).Height
        Next
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = Panel他外力分布HY.Width - 1
            W_Wide += Grid.Columns(i).Width
            Grid.Set_KetaMoji(i, "#0.000", True)
        Next
        Grid.Width = W_Wide + Grid.RowHeadersWidth + 2
        Grid.Height = W_Height + 3

        Grid.TopLeftHeaderCell.Value = "No"
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_LineMenuFlag = True
        Grid.GARDENIA_EnterFlg = True
        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(255, 208, 255, 255)
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''' <summary>
    ''' GetValue first, as for every dialog; the earth-pressure labels are refreshed afterwards.
    ''' </summary>
    Private Sub Btn土圧詳細_Click(sender As Object, e As EventArgs) Handles Btn土圧詳細.Click
        Main.GetValue()
        frm土圧詳細.ShowDialog()
        Main.SetDoatuPara_Label(CaseNoG)
    End Sub

    ''' <summary>
    ''' The picture of 壁体構成 sits on the 土圧 / 揚圧力 page (Tab切替Action); its input modes take the
    ''' clicks: 620 / 630 the earth-pressure points of the sea / land side, 640 / 650 their edit, 260 / 261 the front / back toe.
    ''' </summary>
    Private Sub Btn作用点_Click(sender As Object, e As EventArgs) Handles Btn土圧作用点海側.Click, Btn土圧作用点陸側.Click, Btn作用点編集海.Click, Btn作用点編集陸.Click, Btn前趾点編集.Click, Btn後趾点編集.Click
        frmTab壁体構成.StartMode(If(sender Is Btn土圧作用点海側, 620, If(sender Is Btn土圧作用点陸側, 630, If(sender Is Btn作用点編集海, 640, If(sender Is Btn作用点編集陸, 650, If(sender Is Btn前趾点編集, 260, 261))))))
    End Sub

    ''' <summary>
    ''' The uplift of each case, one row per case: 0 算定方式 (波圧式 = Yo.Siki 0, the uplift of the
    ''' 波圧 page's formula; 入力値 = 1), 1 / 2 the uplift pressures 海側 / 陸側 Yo.DPUmi / Yo.DPRiku
    ''' (kN/m2), entered with 入力値 only.
    ''' </summary>
    Private Sub Make_Grid_揚圧力()
        Dim Grid As GARDENIA_GRID = AeC_GRID揚圧力
        Dim H As Integer
        Grid.Set_GridofRowCount_TxtAll(3)
        Grid.Set_GridofCol_ComboBox(0, "波圧式|入力値")
        Grid.RowCount = KNTMAX
        Grid.RowHeadersWidth = 45
        Grid.TopLeftHeaderCell.Value = "No"
        H = Grid.ColumnHeadersHeight
        For i = 0 To 2
            Grid.Columns(i).HeaderText = {"算定方式", "海側", "陸側"}(i)
            Grid.Columns(i).Width = If(i = 0, 90, 70)
        Next
        For i = 0 To KNTMAX - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            H += Grid.Rows(i).Height
        Next
        Grid.Height = H + 3
        Grid.Set_CellTVal(1, 0, "波圧式")
        Grid.Set_CellTVal(2, 0, "波圧式")
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.GARDENIA_EnterFlg = True
        Grid.StandardTab = True
    End Sub

    ''' <summary>
    ''' SetValue: the uplift grid from Yo.Siki / DPUmi / DPRiku of every case.
    ''' </summary>
    Friend Sub Set_Grid_揚圧力()
        For i = 0 To KNTMAX - 1
            AeC_GRID揚圧力.Rows(i).Cells(0).Value = If(Yo.Siki(i) = 1, "入力値", "波圧式")
            AeC_GRID揚圧力.Rows(i).Cells(1).Value = Format(Yo.DPUmi(i), "0.000")
            AeC_GRID揚圧力.Rows(i).Cells(2).Value = Format(Yo.DPRiku(i), "0.000")
        Next
        AeC_GRID揚圧力.Set_GridofCellEditData()
    End Sub

    ''' <summary>
    ''' GetValue: Yo.Siki / DPUmi / DPRiku of every case from the uplift grid.
    ''' </summary>
    Friend Sub Get_Grid_揚圧力()
        AeC_GRID揚圧力.EndEdit()
        For i = 0 To KNTMAX - 1
            Yo.Siki(i) = If(CStr(AeC_GRID揚圧力.Rows(i).Cells(0).Value) = "入力値", 1, 0)
            Yo.DPUmi(i) = funMarume(Val(AeC_GRID揚圧力.Rows(i).Cells(1).EditedFormattedValue), 0.001, 0)
            Yo.DPRiku(i) = funMarume(Val(AeC_GRID揚圧力.Rows(i).Cells(2).EditedFormattedValue), 0.001, 0)
        Next
    End Sub

End Class
