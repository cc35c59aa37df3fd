<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTab外力諸元
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl外力 = New System.Windows.Forms.TabControl()
        Me.TabPage土圧 = New System.Windows.Forms.TabPage()
        Me.TabPage波圧 = New System.Windows.Forms.TabPage()
        Me.TabPage揚圧力 = New System.Windows.Forms.TabPage()
        Me.TabPage動水圧 = New System.Windows.Forms.TabPage()
        Me.TabPage静水圧 = New System.Windows.Forms.TabPage()
        Me.TabPage他外力集中 = New System.Windows.Forms.TabPage()
        Me.TabPage他外力分布H = New System.Windows.Forms.TabPage()
        Me.TabPage他外力分布V = New System.Windows.Forms.TabPage()
        Me.TabPage他外力杭分布 = New System.Windows.Forms.TabPage()
        Me.Panel検討No選択共通部 = New System.Windows.Forms.Panel()
        Me.PanelNo1 = New System.Windows.Forms.Panel()
        Me.Label501 = New System.Windows.Forms.Label()
        Me.Panel検討 = New System.Windows.Forms.Panel()
        Me.Label502 = New System.Windows.Forms.Label()
        Me.Panel名称 = New System.Windows.Forms.Panel()
        Me.Label503 = New System.Windows.Forms.Label()
        Me.Panel検討方向 = New System.Windows.Forms.Panel()
        Me.Label504 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力集中分布検討ケース = New WindowsApplication1.AEC_GRID()
        Me.Radio共通検討No1 = New System.Windows.Forms.RadioButton()
        Me.Radio共通検討No2 = New System.Windows.Forms.RadioButton()
        Me.Radio共通検討No3 = New System.Windows.Forms.RadioButton()
        Me.Radio共通検討No4 = New System.Windows.Forms.RadioButton()
        Me.Radio共通検討No5 = New System.Windows.Forms.RadioButton()
        Me.Radio共通検討No6 = New System.Windows.Forms.RadioButton()
        Me.Radio共通検討No7 = New System.Windows.Forms.RadioButton()
        Me.Radio共通検討No8 = New System.Windows.Forms.RadioButton()
        Me.Radio共通検討No9 = New System.Windows.Forms.RadioButton()
        Me.Radio共通検討No10 = New System.Windows.Forms.RadioButton()
        Me.Lbl選択中検討No = New System.Windows.Forms.Label()
        Me.Panel土圧 = New System.Windows.Forms.Panel()
        Me.Label505 = New System.Windows.Forms.Label()
        Me.BtnH5 = New System.Windows.Forms.Button()
        Me.Label506 = New System.Windows.Forms.Label()
        Me.Label507 = New System.Windows.Forms.Label()
        Me.Label508 = New System.Windows.Forms.Label()
        Me.LblβU = New System.Windows.Forms.Label()
        Me.Label509 = New System.Windows.Forms.Label()
        Me.LblβR = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.LblΦU = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.LblΦR = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.LblΦ下U = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.LblΦ下R = New System.Windows.Forms.Label()
        Me.Lblδ主Uタイトル = New System.Windows.Forms.Label()
        Me.LblδU = New System.Windows.Forms.Label()
        Me.Lblδ主Rタイトル = New System.Windows.Forms.Label()
        Me.LblδR = New System.Windows.Forms.Label()
        Me.Lblδ受Uタイトル = New System.Windows.Forms.Label()
        Me.Lblδ受U = New System.Windows.Forms.Label()
        Me.Lblδ受Rタイトル = New System.Windows.Forms.Label()
        Me.Lblδ受R = New System.Windows.Forms.Label()
        Me.Label510 = New System.Windows.Forms.Label()
        Me.LblωU = New System.Windows.Forms.Label()
        Me.Label511 = New System.Windows.Forms.Label()
        Me.LblωR = New System.Windows.Forms.Label()
        Me.Btn土圧詳細 = New System.Windows.Forms.Button()
        Me.Btn土圧作用点海側 = New System.Windows.Forms.Button()
        Me.Btn土圧作用点陸側 = New System.Windows.Forms.Button()
        Me.Btn作用点編集海 = New System.Windows.Forms.Button()
        Me.Btn作用点編集陸 = New System.Windows.Forms.Button()
        Me.Group波圧式選択 = New System.Windows.Forms.GroupBox()
        Me.Radio波圧重複波 = New System.Windows.Forms.RadioButton()
        Me.Radio波圧砕波 = New System.Windows.Forms.RadioButton()
        Me.Radio波圧合田式港湾 = New System.Windows.Forms.RadioButton()
        Me.Radio波圧合田式漁港 = New System.Windows.Forms.RadioButton()
        Me.Radio津波谷本式 = New System.Windows.Forms.RadioButton()
        Me.Radio津波修正谷本式 = New System.Windows.Forms.RadioButton()
        Me.Radio津波静水圧差による算定式 = New System.Windows.Forms.RadioButton()
        Me.Radio水工研提案式 = New System.Windows.Forms.RadioButton()
        Me.Radio谷本式消波ブロック被覆堤 = New System.Windows.Forms.RadioButton()
        Me.Radioフルード数による算定法 = New System.Windows.Forms.RadioButton()
        Me.Radio津波遡上水深による算定法 = New System.Windows.Forms.RadioButton()
        Me.Group波圧範囲 = New System.Windows.Forms.GroupBox()
        Me.Panel波圧上限 = New System.Windows.Forms.Panel()
        Me.Label512 = New System.Windows.Forms.Label()
        Me.RadioHanniHa_JogenSw0 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioHanniHa_JogenSw1 = New System.Windows.Forms.RadioButton()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.Panel波圧下限 = New System.Windows.Forms.Panel()
        Me.Label513 = New System.Windows.Forms.Label()
        Me.RadioHanniDo_KagenSw0 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RadioHanniDo_KagenSw1 = New System.Windows.Forms.RadioButton()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.BtnH6 = New System.Windows.Forms.Button()
        Me.Group波圧式配置基準 = New System.Windows.Forms.GroupBox()
        Me.Group波圧式 = New System.Windows.Forms.GroupBox()
        Me.Label514 = New System.Windows.Forms.Label()
        Me.TxtHD = New System.Windows.Forms.TextBox()
        Me.Label515 = New System.Windows.Forms.Label()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.Label516 = New System.Windows.Forms.Label()
        Me.TxtL = New System.Windows.Forms.TextBox()
        Me.Label517 = New System.Windows.Forms.Label()
        Me.txtβ1 = New System.Windows.Forms.TextBox()
        Me.Label518 = New System.Windows.Forms.Label()
        Me.Txtβ2 = New System.Windows.Forms.TextBox()
        Me.Label519 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label520 = New System.Windows.Forms.Label()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.Label521 = New System.Windows.Forms.Label()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.Label522 = New System.Windows.Forms.Label()
        Me.TxtAlfa波圧 = New System.Windows.Forms.TextBox()
        Me.Panel波圧補正係数 = New System.Windows.Forms.Panel()
        Me.Label523 = New System.Windows.Forms.Label()
        Me.RadioRmdSw0 = New System.Windows.Forms.RadioButton()
        Me.RadioRmdSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioRmdSw2 = New System.Windows.Forms.RadioButton()
        Me.Label524 = New System.Windows.Forms.Label()
        Me.txtRmd0 = New System.Windows.Forms.TextBox()
        Me.Label525 = New System.Windows.Forms.Label()
        Me.txtRmd1 = New System.Windows.Forms.TextBox()
        Me.Label526 = New System.Windows.Forms.Label()
        Me.txtRmd2 = New System.Windows.Forms.TextBox()
        Me.Label527 = New System.Windows.Forms.Label()
        Me.txtRmd3 = New System.Windows.Forms.TextBox()
        Me.LblH0D = New System.Windows.Forms.Label()
        Me.txtH0D = New System.Windows.Forms.TextBox()
        Me.LblHmax = New System.Windows.Forms.Label()
        Me.txtHmax = New System.Windows.Forms.TextBox()
        Me.chk衝撃砕波 = New System.Windows.Forms.CheckBox()
        Me.Group衝撃砕波 = New System.Windows.Forms.GroupBox()
        Me.Label528 = New System.Windows.Forms.Label()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.Label529 = New System.Windows.Forms.Label()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.Label530 = New System.Windows.Forms.Label()
        Me.TxtL衝撃砕波 = New System.Windows.Forms.TextBox()
        Me.Group谷本式_修正谷本式 = New System.Windows.Forms.GroupBox()
        Me.Panel入射津波高 = New System.Windows.Forms.Panel()
        Me.Label531 = New System.Windows.Forms.Label()
        Me.Txtai = New System.Windows.Forms.TextBox()
        Me.Group静水圧差による算定式 = New System.Windows.Forms.GroupBox()
        Me.Label532 = New System.Windows.Forms.Label()
        Me.TxtAlfaF = New System.Windows.Forms.TextBox()
        Me.Label533 = New System.Windows.Forms.Label()
        Me.TxtAlfaR = New System.Windows.Forms.TextBox()
        Me.Group水工研提案式 = New System.Windows.Forms.GroupBox()
        Me.Label534 = New System.Windows.Forms.Label()
        Me.TxtIitaB = New System.Windows.Forms.TextBox()
        Me.Label535 = New System.Windows.Forms.Label()
        Me.TxtAlfaI = New System.Windows.Forms.TextBox()
        Me.Label536 = New System.Windows.Forms.Label()
        Me.TxtAlfaIB = New System.Windows.Forms.TextBox()
        Me.Group谷本式消波ブロック被覆堤 = New System.Windows.Forms.GroupBox()
        Me.Label537 = New System.Windows.Forms.Label()
        Me.Txtλ消波工 = New System.Windows.Forms.TextBox()
        Me.Groupフルード数による算定法 = New System.Windows.Forms.GroupBox()
        Me.Panelフルード数 = New System.Windows.Forms.Panel()
        Me.Label538 = New System.Windows.Forms.Label()
        Me.RadioFrSw0 = New System.Windows.Forms.RadioButton()
        Me.RadioFrSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioFrSw2 = New System.Windows.Forms.RadioButton()
        Me.Label539 = New System.Windows.Forms.Label()
        Me.TxtUUU = New System.Windows.Forms.TextBox()
        Me.Label540 = New System.Windows.Forms.Label()
        Me.TxtFrInp = New System.Windows.Forms.TextBox()
        Me.Label541 = New System.Windows.Forms.Label()
        Me.TxtFr地盤高 = New System.Windows.Forms.TextBox()
        Me.Label542 = New System.Windows.Forms.Label()
        Me.LblFrCal = New System.Windows.Forms.Label()
        Me.Label543 = New System.Windows.Forms.Label()
        Me.LblIitamax = New System.Windows.Forms.Label()
        Me.Group津波遡上水深による算定法 = New System.Windows.Forms.GroupBox()
        Me.Label544 = New System.Windows.Forms.Label()
        Me.Txt津波式GAlfa = New System.Windows.Forms.TextBox()
        Me.Label545 = New System.Windows.Forms.Label()
        Me.Txt津波式G地盤高 = New System.Windows.Forms.TextBox()
        Me.Panel揚圧力 = New System.Windows.Forms.Panel()
        Me.Label546 = New System.Windows.Forms.Label()
        Me.BtnH7 = New System.Windows.Forms.Button()
        Me.Panel揚圧力連動 = New System.Windows.Forms.Panel()
        Me.Radio連動0 = New System.Windows.Forms.RadioButton()
        Me.Radio連動1 = New System.Windows.Forms.RadioButton()
        Me.Btn前趾点編集 = New System.Windows.Forms.Button()
        Me.Btn後趾点編集 = New System.Windows.Forms.Button()
        Me.Group揚圧力低減 = New System.Windows.Forms.GroupBox()
        Me.RadioYoTeigenOff = New System.Windows.Forms.RadioButton()
        Me.RadioYoTeigenOn = New System.Windows.Forms.RadioButton()
        Me.Label547 = New System.Windows.Forms.Label()
        Me.TxtYoTeigenN = New System.Windows.Forms.TextBox()
        Me.Label揚圧力算定方式 = New System.Windows.Forms.Label()
        Me.AeC_GRID揚圧力 = New WindowsApplication1.AEC_GRID()
        Me.BtnH8 = New System.Windows.Forms.Button()
        Me.Group動水圧地盤高 = New System.Windows.Forms.GroupBox()
        Me.RadioJibanHSw0 = New System.Windows.Forms.RadioButton()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.RadioJibanHSw1 = New System.Windows.Forms.RadioButton()
        Me.TxtJibanHValue = New System.Windows.Forms.TextBox()
        Me.Group動水圧作用面 = New System.Windows.Forms.GroupBox()
        Me.RadioDosSayouMenSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioDosSayouMenSw2 = New System.Windows.Forms.RadioButton()
        Me.Group動水圧範囲 = New System.Windows.Forms.GroupBox()
        Me.Panel動水圧上限 = New System.Windows.Forms.Panel()
        Me.Label548 = New System.Windows.Forms.Label()
        Me.RadioHanniDos_JogenSw0 = New System.Windows.Forms.RadioButton()
        Me.Lbl動水圧上限高自動 = New System.Windows.Forms.Label()
        Me.RadioHanniDos_JogenSw1 = New System.Windows.Forms.RadioButton()
        Me.TxtHanniDos_JogenHM = New System.Windows.Forms.TextBox()
        Me.Panel動水圧下限 = New System.Windows.Forms.Panel()
        Me.Label549 = New System.Windows.Forms.Label()
        Me.RadioHanniDos_KagenSw0 = New System.Windows.Forms.RadioButton()
        Me.Lbl動水圧下限高自動 = New System.Windows.Forms.Label()
        Me.RadioHanniDos_KagenSw1 = New System.Windows.Forms.RadioButton()
        Me.TxtHanniDos_KagenHM = New System.Windows.Forms.TextBox()
        Me.BtnH10 = New System.Windows.Forms.Button()
        Me.Group静水圧範囲 = New System.Windows.Forms.GroupBox()
        Me.Panel静水圧上限 = New System.Windows.Forms.Panel()
        Me.Label550 = New System.Windows.Forms.Label()
        Me.RadioHanniSes_JogenSw0 = New System.Windows.Forms.RadioButton()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.RadioHanniSes_JogenSw1 = New System.Windows.Forms.RadioButton()
        Me.TxtHanniSes_JogenHM = New System.Windows.Forms.TextBox()
        Me.Panel静水圧下限 = New System.Windows.Forms.Panel()
        Me.Label551 = New System.Windows.Forms.Label()
        Me.RadioHanniSes_KagenSw0 = New System.Windows.Forms.RadioButton()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.RadioHanniSes_KagenSw1 = New System.Windows.Forms.RadioButton()
        Me.TxtHanniSes_KagenHM = New System.Windows.Forms.TextBox()
        Me.Group静水圧係数 = New System.Windows.Forms.GroupBox()
        Me.RadioSeiKeisuSw0 = New System.Windows.Forms.RadioButton()
        Me.RadioSeiKeisuSw1 = New System.Windows.Forms.RadioButton()
        Me.Pic静水圧形状1 = New System.Windows.Forms.PictureBox()
        Me.BtnH11 = New System.Windows.Forms.Button()
        Me.Panel他外力集中VH行 = New System.Windows.Forms.Panel()
        Me.Label552 = New System.Windows.Forms.Label()
        Me.Panel他外力集中VH名称 = New System.Windows.Forms.Panel()
        Me.Label553 = New System.Windows.Forms.Label()
        Me.Panel他外力集中VH作用力 = New System.Windows.Forms.Panel()
        Me.Label554 = New System.Windows.Forms.Label()
        Me.Panel555 = New System.Windows.Forms.Panel()
        Me.Label556 = New System.Windows.Forms.Label()
        Me.Panel557 = New System.Windows.Forms.Panel()
        Me.Label558 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力集中 = New WindowsApplication1.AEC_GRID()
        Me.Label559 = New System.Windows.Forms.Label()
        Me.chk他外力集中JsiFlg1 = New System.Windows.Forms.CheckBox()
        Me.Label560 = New System.Windows.Forms.Label()
        Me.chk他外力集中JsiFlg2 = New System.Windows.Forms.CheckBox()
        Me.Label561 = New System.Windows.Forms.Label()
        Me.chk他外力集中JsiFlg3 = New System.Windows.Forms.CheckBox()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.chk他外力集中JsiFlg4 = New System.Windows.Forms.CheckBox()
        Me.Label563 = New System.Windows.Forms.Label()
        Me.chk他外力集中JsiFlg5 = New System.Windows.Forms.CheckBox()
        Me.Btn他外力部分係数H19集中 = New System.Windows.Forms.Button()
        Me.Group他外力分布範囲 = New System.Windows.Forms.GroupBox()
        Me.Panel他外力分布上限 = New System.Windows.Forms.Panel()
        Me.Label564 = New System.Windows.Forms.Label()
        Me.RadioHanniEtcB_JogenSw0 = New System.Windows.Forms.RadioButton()
        Me.Lbl他分布天端 = New System.Windows.Forms.Label()
        Me.RadioHanniEtcB_JogenSw1 = New System.Windows.Forms.RadioButton()
        Me.TxtHanniEtcB_JogenHM = New System.Windows.Forms.TextBox()
        Me.Panel他外力分布下限 = New System.Windows.Forms.Panel()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.RadioHanniEtcB_KagenSw0 = New System.Windows.Forms.RadioButton()
        Me.Lbl他分布設置 = New System.Windows.Forms.Label()
        Me.RadioHanniEtcB_KagenSw1 = New System.Windows.Forms.RadioButton()
        Me.TxtHanniEtcB_KagenHM = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布H名称1 = New System.Windows.Forms.TextBox()
        Me.Panel他外力分布HNo = New System.Windows.Forms.Panel()
        Me.Label566 = New System.Windows.Forms.Label()
        Me.Panel他外力分布HY = New System.Windows.Forms.Panel()
        Me.Label567 = New System.Windows.Forms.Label()
        Me.Panel568 = New System.Windows.Forms.Panel()
        Me.Label569 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力分布1 = New WindowsApplication1.AEC_GRID()
        Me.Txt他外力分布H名称2 = New System.Windows.Forms.TextBox()
        Me.Panel570 = New System.Windows.Forms.Panel()
        Me.Label571 = New System.Windows.Forms.Label()
        Me.Panel572 = New System.Windows.Forms.Panel()
        Me.Label573 = New System.Windows.Forms.Label()
        Me.Panel574 = New System.Windows.Forms.Panel()
        Me.Label575 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力分布2 = New WindowsApplication1.AEC_GRID()
        Me.Txt他外力分布H名称3 = New System.Windows.Forms.TextBox()
        Me.Panel576 = New System.Windows.Forms.Panel()
        Me.Label577 = New System.Windows.Forms.Label()
        Me.Panel578 = New System.Windows.Forms.Panel()
        Me.Label579 = New System.Windows.Forms.Label()
        Me.Panel580 = New System.Windows.Forms.Panel()
        Me.Label581 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力分布3 = New WindowsApplication1.AEC_GRID()
        Me.Btn他外力部分係数H19分布H = New System.Windows.Forms.Button()
        Me.Label582 = New System.Windows.Forms.Label()
        Me.Label583 = New System.Windows.Forms.Label()
        Me.Label584 = New System.Windows.Forms.Label()
        Me.Label585 = New System.Windows.Forms.Label()
        Me.Txt他外力分布V名称1 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布V名称2 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布V名称3 = New System.Windows.Forms.TextBox()
        Me.Label586 = New System.Windows.Forms.Label()
        Me.Txt他外力分布VX0_1 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VX0_2 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VX0_3 = New System.Windows.Forms.TextBox()
        Me.Label587 = New System.Windows.Forms.Label()
        Me.Txt他外力分布VP0_1 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VP0_2 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VP0_3 = New System.Windows.Forms.TextBox()
        Me.Label588 = New System.Windows.Forms.Label()
        Me.Txt他外力分布VX1_1 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VX1_2 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VX1_3 = New System.Windows.Forms.TextBox()
        Me.Label589 = New System.Windows.Forms.Label()
        Me.Txt他外力分布VP1_1 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VP1_2 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VP1_3 = New System.Windows.Forms.TextBox()
        Me.Label590 = New System.Windows.Forms.Label()
        Me.Txt他外力分布VY1 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VY2 = New System.Windows.Forms.TextBox()
        Me.Txt他外力分布VY3 = New System.Windows.Forms.TextBox()
        Me.chk他外力分布V1 = New System.Windows.Forms.CheckBox()
        Me.chk他外力分布V2 = New System.Windows.Forms.CheckBox()
        Me.chk他外力分布V3 = New System.Windows.Forms.CheckBox()
        Me.Btn他外力部分係数H19分布V = New System.Windows.Forms.Button()
        Me.Label591 = New System.Windows.Forms.Label()
        Me.Txt他外力杭分布名称 = New System.Windows.Forms.TextBox()
        Me.Label592 = New System.Windows.Forms.Label()
        Me.Label593 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力杭部分1 = New WindowsApplication1.AEC_GRID()
        Me.Label594 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力杭部分2 = New WindowsApplication1.AEC_GRID()
        Me.Label595 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力杭部分3 = New WindowsApplication1.AEC_GRID()
        Me.Label596 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力杭部分4 = New WindowsApplication1.AEC_GRID()
        Me.Label597 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力杭部分5 = New WindowsApplication1.AEC_GRID()
        Me.Label598 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力杭部分6 = New WindowsApplication1.AEC_GRID()
        Me.TabControl外力.SuspendLayout()
        Me.TabPage土圧.SuspendLayout()
        Me.TabPage波圧.SuspendLayout()
        Me.TabPage揚圧力.SuspendLayout()
        Me.TabPage動水圧.SuspendLayout()
        Me.TabPage静水圧.SuspendLayout()
        Me.TabPage他外力集中.SuspendLayout()
        Me.TabPage他外力分布H.SuspendLayout()
        Me.TabPage他外力分布V.SuspendLayout()
        Me.TabPage他外力杭分布.SuspendLayout()
        Me.Panel検討No選択共通部.SuspendLayout()
        Me.PanelNo1.SuspendLayout()
        Me.Panel検討.SuspendLayout()
        Me.Panel名称.SuspendLayout()
        Me.Panel検討方向.SuspendLayout()
        CType(Me.AeC_GRID他外力集中分布検討ケース, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel土圧.SuspendLayout()
        Me.Group波圧式選択.SuspendLayout()
        Me.Group波圧範囲.SuspendLayout()
        Me.Panel波圧上限.SuspendLayout()
        Me.Panel波圧下限.SuspendLayout()
        Me.Group波圧式配置基準.SuspendLayout()
        Me.Group波圧式.SuspendLayout()
        Me.Panel波圧補正係数.SuspendLayout()
        Me.Group衝撃砕波.SuspendLayout()
        Me.Group谷本式_修正谷本式.SuspendLayout()
        Me.Panel入射津波高.SuspendLayout()
        Me.Group静水圧差による算定式.SuspendLayout()
        Me.Group水工研提案式.SuspendLayout()
        Me.Group谷本式消波ブロック被覆堤.SuspendLayout()
        Me.Groupフルード数による算定法.SuspendLayout()
        Me.Panelフルード数.SuspendLayout()
        Me.Group津波遡上水深による算定法.SuspendLayout()
        Me.Panel揚圧力.SuspendLayout()
        Me.Panel揚圧力連動.SuspendLayout()
        Me.Group揚圧力低減.SuspendLayout()
        Me.Group動水圧地盤高.SuspendLayout()
        Me.Group動水圧作用面.SuspendLayout()
        Me.Group動水圧範囲.SuspendLayout()
        Me.Panel動水圧上限.SuspendLayout()
        Me.Panel動水圧下限.SuspendLayout()
        Me.Group静水圧範囲.SuspendLayout()
        Me.Panel静水圧上限.SuspendLayout()
        Me.Panel静水圧下限.SuspendLayout()
        Me.Group静水圧係数.SuspendLayout()
        CType(Me.Pic静水圧形状1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel他外力集中VH行.SuspendLayout()
        Me.Panel他外力集中VH名称.SuspendLayout()
        Me.Panel他外力集中VH作用力.SuspendLayout()
        Me.Panel555.SuspendLayout()
        Me.Panel557.SuspendLayout()
        CType(Me.AeC_GRID他外力集中, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group他外力分布範囲.SuspendLayout()
        Me.Panel他外力分布上限.SuspendLayout()
        Me.Panel他外力分布下限.SuspendLayout()
        Me.Panel他外力分布HNo.SuspendLayout()
        Me.Panel他外力分布HY.SuspendLayout()
        Me.Panel568.SuspendLayout()
        CType(Me.AeC_GRID他外力分布1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel570.SuspendLayout()
        Me.Panel572.SuspendLayout()
        Me.Panel574.SuspendLayout()
        CType(Me.AeC_GRID他外力分布2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel576.SuspendLayout()
        Me.Panel578.SuspendLayout()
        Me.Panel580.SuspendLayout()
        CType(Me.AeC_GRID他外力分布3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID他外力杭部分1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID他外力杭部分2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID他外力杭部分3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID他外力杭部分4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID他外力杭部分5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID他外力杭部分6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl外力
        '
        Me.TabControl外力.Controls.Add(Me.TabPage土圧)
        Me.TabControl外力.Controls.Add(Me.TabPage波圧)
        Me.TabControl外力.Controls.Add(Me.TabPage揚圧力)
        Me.TabControl外力.Controls.Add(Me.TabPage動水圧)
        Me.TabControl外力.Controls.Add(Me.TabPage静水圧)
        Me.TabControl外力.Controls.Add(Me.TabPage他外力集中)
        Me.TabControl外力.Controls.Add(Me.TabPage他外力分布H)
        Me.TabControl外力.Controls.Add(Me.TabPage他外力分布V)
        Me.TabControl外力.Controls.Add(Me.TabPage他外力杭分布)
        Me.TabControl外力.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl外力.Location = New System.Drawing.Point(0, 0)
        Me.TabControl外力.Name = "TabControl外力"
        Me.TabControl外力.SelectedIndex = 0
        Me.TabControl外力.Size = New System.Drawing.Size(1272, 680)
        Me.TabControl外力.TabIndex = 0
        '
        'TabPage土圧
        '
        Me.TabPage土圧.Controls.Add(Me.Panel土圧)
        Me.TabPage土圧.Location = New System.Drawing.Point(4, 25)
        Me.TabPage土圧.Name = "TabPage土圧"
        Me.TabPage土圧.Size = New System.Drawing.Size(1264, 651)
        Me.TabPage土圧.TabIndex = 0
        Me.TabPage土圧.Text = "土圧"
        Me.TabPage土圧.UseVisualStyleBackColor = True
        '
        'TabPage波圧
        '
        Me.TabPage波圧.Controls.Add(Me.Panel検討No選択共通部)
        Me.TabPage波圧.Controls.Add(Me.Group波圧式選択)
        Me.TabPage波圧.Controls.Add(Me.Group波圧範囲)
        Me.TabPage波圧.Controls.Add(Me.BtnH6)
        Me.TabPage波圧.Controls.Add(Me.Group波圧式配置基準)
        Me.TabPage波圧.Controls.Add(Me.Group波圧式)
        Me.TabPage波圧.Controls.Add(Me.Group谷本式_修正谷本式)
        Me.TabPage波圧.Controls.Add(Me.Group静水圧差による算定式)
        Me.TabPage波圧.Controls.Add(Me.Group水工研提案式)
        Me.TabPage波圧.Controls.Add(Me.Group谷本式消波ブロック被覆堤)
        Me.TabPage波圧.Controls.Add(Me.Groupフルード数による算定法)
        Me.TabPage波圧.Controls.Add(Me.Group津波遡上水深による算定法)
        Me.TabPage波圧.Location = New System.Drawing.Point(4, 25)
        Me.TabPage波圧.Name = "TabPage波圧"
        Me.TabPage波圧.Size = New System.Drawing.Size(1264, 651)
        Me.TabPage波圧.TabIndex = 1
        Me.TabPage波圧.Text = "波圧"
        Me.TabPage波圧.UseVisualStyleBackColor = True
        '
        'TabPage揚圧力
        '
        Me.TabPage揚圧力.Controls.Add(Me.Panel揚圧力)
        Me.TabPage揚圧力.Location = New System.Drawing.Point(4, 25)
        Me.TabPage揚圧力.Name = "TabPage揚圧力"
        Me.TabPage揚圧力.Size = New System.Drawing.Size(1264, 651)
        Me.TabPage揚圧力.TabIndex = 2
        Me.TabPage揚圧力.Text = "揚圧力"
        Me.TabPage揚圧力.UseVisualStyleBackColor = True
        '
        'TabPage動水圧
        '
        Me.TabPage動水圧.Controls.Add(Me.BtnH8)
        Me.TabPage動水圧.Controls.Add(Me.Group動水圧地盤高)
        Me.TabPage動水圧.Controls.Add(Me.Group動水圧作用面)
        Me.TabPage動水圧.Controls.Add(Me.Group動水圧範囲)
        Me.TabPage動水圧.Location = New System.Drawing.Point(4, 25)
        Me.TabPage動水圧.Name = "TabPage動水圧"
        Me.TabPage動水圧.Size = New System.Drawing.Size(1264, 651)
        Me.TabPage動水圧.TabIndex = 3
        Me.TabPage動水圧.Text = "動水圧"
        Me.TabPage動水圧.UseVisualStyleBackColor = True
        '
        'TabPage静水圧
        '
        Me.TabPage静水圧.Controls.Add(Me.BtnH10)
        Me.TabPage静水圧.Controls.Add(Me.Group静水圧範囲)
        Me.TabPage静水圧.Controls.Add(Me.Group静水圧係数)
        Me.TabPage静水圧.Controls.Add(Me.Pic静水圧形状1)
        Me.TabPage静水圧.Location = New System.Drawing.Point(4, 25)
        Me.TabPage静水圧.Name = "TabPage静水圧"
        Me.TabPage静水圧.Size = New System.Drawing.Size(1264, 651)
        Me.TabPage静水圧.TabIndex = 4
        Me.TabPage静水圧.Text = "静水圧"
        Me.TabPage静水圧.UseVisualStyleBackColor = True
        '
        'TabPage他外力集中
        '
        Me.TabPage他外力集中.Controls.Add(Me.BtnH11)
        Me.TabPage他外力集中.Controls.Add(Me.Panel他外力集中VH行)
        Me.TabPage他外力集中.Controls.Add(Me.Panel他外力集中VH名称)
        Me.TabPage他外力集中.Controls.Add(Me.Panel他外力集中VH作用力)
        Me.TabPage他外力集中.Controls.Add(Me.Panel555)
        Me.TabPage他外力集中.Controls.Add(Me.Panel557)
        Me.TabPage他外力集中.Controls.Add(Me.AeC_GRID他外力集中)
        Me.TabPage他外力集中.Controls.Add(Me.Label559)
        Me.TabPage他外力集中.Controls.Add(Me.chk他外力集中JsiFlg1)
        Me.TabPage他外力集中.Controls.Add(Me.Label560)
        Me.TabPage他外力集中.Controls.Add(Me.chk他外力集中JsiFlg2)
        Me.TabPage他外力集中.Controls.Add(Me.Label561)
        Me.TabPage他外力集中.Controls.Add(Me.chk他外力集中JsiFlg3)
        Me.TabPage他外力集中.Controls.Add(Me.Label562)
        Me.TabPage他外力集中.Controls.Add(Me.chk他外力集中JsiFlg4)
        Me.TabPage他外力集中.Controls.Add(Me.Label563)
        Me.TabPage他外力集中.Controls.Add(Me.chk他外力集中JsiFlg5)
        Me.TabPage他外力集中.Controls.Add(Me.Btn他外力部分係数H19集中)
        Me.TabPage他外力集中.Location = New System.Drawing.Point(4, 25)
        Me.TabPage他外力集中.Name = "TabPage他外力集中"
        Me.TabPage他外力集中.Size = New System.Drawing.Size(1264, 651)
        Me.TabPage他外力集中.TabIndex = 5
        Me.TabPage他外力集中.Text = "他外力(集中)"
        Me.TabPage他外力集中.UseVisualStyleBackColor = True
        '
        'TabPage他外力分布H
        '
        Me.TabPage他外力分布H.Controls.Add(Me.Group他外力分布範囲)
        Me.TabPage他外力分布H.Controls.Add(Me.Txt他外力分布H名称1)
        Me.TabPage他外力分布H.Controls.Add(Me.Panel他外力分布HNo)
        Me.TabPage他外力分布H.Controls.Add(Me.Panel他外力分布HY)
        Me.TabPage他外力分布H.Controls.Add(Me.Panel568)
        Me.TabPage他外力分布H.Controls.Add(Me.AeC_GRID他外力分布1)
        Me.TabPage他外力分布H.Controls.Add(Me.Txt他外力分布H名称2)
        Me.TabPage他外力分布H.Controls.Add(Me.Panel570)
        Me.TabPage他外力分布H.Controls.Add(Me.Panel572)
        Me.TabPage他外力分布H.Controls.Add(Me.Panel574)
        Me.TabPage他外力分布H.Controls.Add(Me.AeC_GRID他外力分布2)
        Me.TabPage他外力分布H.Controls.Add(Me.Txt他外力分布H名称3)
        Me.TabPage他外力分布H.Controls.Add(Me.Panel576)
        Me.TabPage他外力分布H.Controls.Add(Me.Panel578)
        Me.TabPage他外力分布H.Controls.Add(Me.Panel580)
        Me.TabPage他外力分布H.Controls.Add(Me.AeC_GRID他外力分布3)
        Me.TabPage他外力分布H.Controls.Add(Me.Btn他外力部分係数H19分布H)
        Me.TabPage他外力分布H.Location = New System.Drawing.Point(4, 25)
        Me.TabPage他外力分布H.Name = "TabPage他外力分布H"
        Me.TabPage他外力分布H.Size = New System.Drawing.Size(1264, 651)
        Me.TabPage他外力分布H.TabIndex = 6
        Me.TabPage他外力分布H.Text = "他外力(分布H)"
        Me.TabPage他外力分布H.UseVisualStyleBackColor = True
        '
        'TabPage他外力分布V
        '
        Me.TabPage他外力分布V.Controls.Add(Me.Label582)
        Me.TabPage他外力分布V.Controls.Add(Me.Label583)
        Me.TabPage他外力分布V.Controls.Add(Me.Label584)
        Me.TabPage他外力分布V.Controls.Add(Me.Label585)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布V名称1)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布V名称2)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布V名称3)
        Me.TabPage他外力分布V.Controls.Add(Me.Label586)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VX0_1)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VX0_2)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VX0_3)
        Me.TabPage他外力分布V.Controls.Add(Me.Label587)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VP0_1)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VP0_2)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VP0_3)
        Me.TabPage他外力分布V.Controls.Add(Me.Label588)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VX1_1)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VX1_2)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VX1_3)
        Me.TabPage他外力分布V.Controls.Add(Me.Label589)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VP1_1)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VP1_2)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VP1_3)
        Me.TabPage他外力分布V.Controls.Add(Me.Label590)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VY1)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VY2)
        Me.TabPage他外力分布V.Controls.Add(Me.Txt他外力分布VY3)
        Me.TabPage他外力分布V.Controls.Add(Me.chk他外力分布V1)
        Me.TabPage他外力分布V.Controls.Add(Me.chk他外力分布V2)
        Me.TabPage他外力分布V.Controls.Add(Me.chk他外力分布V3)
        Me.TabPage他外力分布V.Controls.Add(Me.Btn他外力部分係数H19分布V)
        Me.TabPage他外力分布V.Location = New System.Drawing.Point(4, 25)
        Me.TabPage他外力分布V.Name = "TabPage他外力分布V"
        Me.TabPage他外力分布V.Size = New System.Drawing.Size(1264, 651)
        Me.TabPage他外力分布V.TabIndex = 7
        Me.TabPage他外力分布V.Text = "他外力(分布V)"
        Me.TabPage他外力分布V.UseVisualStyleBackColor = True
        '
        'TabPage他外力杭分布
        '
        Me.TabPage他外力杭分布.Controls.Add(Me.Label591)
        Me.TabPage他外力杭分布.Controls.Add(Me.Txt他外力杭分布名称)
        Me.TabPage他外力杭分布.Controls.Add(Me.Label592)
        Me.TabPage他外力杭分布.Controls.Add(Me.Label593)
        Me.TabPage他外力杭分布.Controls.Add(Me.AeC_GRID他外力杭部分1)
        Me.TabPage他外力杭分布.Controls.Add(Me.Label594)
        Me.TabPage他外力杭分布.Controls.Add(Me.AeC_GRID他外力杭部分2)
        Me.TabPage他外力杭分布.Controls.Add(Me.Label595)
        Me.TabPage他外力杭分布.Controls.Add(Me.AeC_GRID他外力杭部分3)
        Me.TabPage他外力杭分布.Controls.Add(Me.Label596)
        Me.TabPage他外力杭分布.Controls.Add(Me.AeC_GRID他外力杭部分4)
        Me.TabPage他外力杭分布.Controls.Add(Me.Label597)
        Me.TabPage他外力杭分布.Controls.Add(Me.AeC_GRID他外力杭部分5)
        Me.TabPage他外力杭分布.Controls.Add(Me.Label598)
        Me.TabPage他外力杭分布.Controls.Add(Me.AeC_GRID他外力杭部分6)
        Me.TabPage他外力杭分布.Location = New System.Drawing.Point(4, 25)
        Me.TabPage他外力杭分布.Name = "TabPage他外力杭分布"
        Me.TabPage他外力杭分布.Size = New System.Drawing.Size(1264, 651)
        Me.TabPage他外力杭分布.TabIndex = 8
        Me.TabPage他外力杭分布.Text = "他外力(杭分布)"
        Me.TabPage他外力杭分布.UseVisualStyleBackColor = True
        '
        'Panel検討No選択共通部
        '
        Me.Panel検討No選択共通部.Controls.Add(Me.PanelNo1)
        Me.Panel検討No選択共通部.Controls.Add(Me.Panel検討)
        Me.Panel検討No選択共通部.Controls.Add(Me.Panel名称)
        Me.Panel検討No選択共通部.Controls.Add(Me.Panel検討方向)
        Me.Panel検討No選択共通部.Controls.Add(Me.AeC_GRID他外力集中分布検討ケース)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No1)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No2)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No3)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No4)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No5)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No6)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No7)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No8)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No9)
        Me.Panel検討No選択共通部.Controls.Add(Me.Radio共通検討No10)
        Me.Panel検討No選択共通部.Controls.Add(Me.Lbl選択中検討No)
        Me.Panel検討No選択共通部.Location = New System.Drawing.Point(3, 3)
        Me.Panel検討No選択共通部.Name = "Panel検討No選択共通部"
        Me.Panel検討No選択共通部.Size = New System.Drawing.Size(318, 290)
        Me.Panel検討No選択共通部.TabIndex = 0
        '
        'PanelNo1
        '
        Me.PanelNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo1.Controls.Add(Me.Label501)
        Me.PanelNo1.Location = New System.Drawing.Point(1, 1)
        Me.PanelNo1.Name = "PanelNo1"
        Me.PanelNo1.Size = New System.Drawing.Size(58, 24)
        Me.PanelNo1.TabIndex = 0
        '
        'Label501
        '
        Me.Label501.Location = New System.Drawing.Point(0, 0)
        Me.Label501.Name = "Label501"
        Me.Label501.Size = New System.Drawing.Size(56, 22)
        Me.Label501.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label501.Text = "No"
        '
        'Panel検討
        '
        Me.Panel検討.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel検討.Controls.Add(Me.Label502)
        Me.Panel検討.Location = New System.Drawing.Point(58, 1)
        Me.Panel検討.Name = "Panel検討"
        Me.Panel検討.Size = New System.Drawing.Size(34, 24)
        Me.Panel検討.TabIndex = 1
        '
        'Label502
        '
        Me.Label502.Location = New System.Drawing.Point(0, 0)
        Me.Label502.Name = "Label502"
        Me.Label502.Size = New System.Drawing.Size(32, 22)
        Me.Label502.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label502.Text = "検討"
        '
        'Panel名称
        '
        Me.Panel名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel名称.Controls.Add(Me.Label503)
        Me.Panel名称.Location = New System.Drawing.Point(91, 1)
        Me.Panel名称.Name = "Panel名称"
        Me.Panel名称.Size = New System.Drawing.Size(177, 24)
        Me.Panel名称.TabIndex = 2
        '
        'Label503
        '
        Me.Label503.Location = New System.Drawing.Point(0, 0)
        Me.Label503.Name = "Label503"
        Me.Label503.Size = New System.Drawing.Size(175, 22)
        Me.Label503.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label503.Text = "名称"
        '
        'Panel検討方向
        '
        Me.Panel検討方向.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel検討方向.Controls.Add(Me.Label504)
        Me.Panel検討方向.Location = New System.Drawing.Point(267, 1)
        Me.Panel検討方向.Name = "Panel検討方向"
        Me.Panel検討方向.Size = New System.Drawing.Size(46, 24)
        Me.Panel検討方向.TabIndex = 3
        '
        'Label504
        '
        Me.Label504.Location = New System.Drawing.Point(0, 0)
        Me.Label504.Name = "Label504"
        Me.Label504.Size = New System.Drawing.Size(44, 22)
        Me.Label504.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label504.Text = "方向"
        '
        'AeC_GRID他外力集中分布検討ケース
        '
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToAddRows = False
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToResizeRows = False
        Me.AeC_GRID他外力集中分布検討ケース.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力集中分布検討ケース.Enabled = False
        Me.AeC_GRID他外力集中分布検討ケース.Location = New System.Drawing.Point(58, 25)
        Me.AeC_GRID他外力集中分布検討ケース.Name = "AeC_GRID他外力集中分布検討ケース"
        Me.AeC_GRID他外力集中分布検討ケース.Size = New System.Drawing.Size(256, 234)
        Me.AeC_GRID他外力集中分布検討ケース.TabIndex = 4
        '
        'Radio共通検討No1
        '
        Me.Radio共通検討No1.Location = New System.Drawing.Point(4, 26)
        Me.Radio共通検討No1.Name = "Radio共通検討No1"
        Me.Radio共通検討No1.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No1.TabIndex = 5
        Me.Radio共通検討No1.TabStop = True
        Me.Radio共通検討No1.Tag = "0"
        Me.Radio共通検討No1.Text = "No1"
        Me.Radio共通検討No1.UseVisualStyleBackColor = True
        '
        'Radio共通検討No2
        '
        Me.Radio共通検討No2.Location = New System.Drawing.Point(4, 49)
        Me.Radio共通検討No2.Name = "Radio共通検討No2"
        Me.Radio共通検討No2.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No2.TabIndex = 6
        Me.Radio共通検討No2.TabStop = True
        Me.Radio共通検討No2.Tag = "1"
        Me.Radio共通検討No2.Text = "No2"
        Me.Radio共通検討No2.UseVisualStyleBackColor = True
        '
        'Radio共通検討No3
        '
        Me.Radio共通検討No3.Location = New System.Drawing.Point(4, 72)
        Me.Radio共通検討No3.Name = "Radio共通検討No3"
        Me.Radio共通検討No3.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No3.TabIndex = 7
        Me.Radio共通検討No3.TabStop = True
        Me.Radio共通検討No3.Tag = "2"
        Me.Radio共通検討No3.Text = "No3"
        Me.Radio共通検討No3.UseVisualStyleBackColor = True
        '
        'Radio共通検討No4
        '
        Me.Radio共通検討No4.Location = New System.Drawing.Point(4, 95)
        Me.Radio共通検討No4.Name = "Radio共通検討No4"
        Me.Radio共通検討No4.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No4.TabIndex = 8
        Me.Radio共通検討No4.TabStop = True
        Me.Radio共通検討No4.Tag = "3"
        Me.Radio共通検討No4.Text = "No4"
        Me.Radio共通検討No4.UseVisualStyleBackColor = True
        '
        'Radio共通検討No5
        '
        Me.Radio共通検討No5.Location = New System.Drawing.Point(4, 118)
        Me.Radio共通検討No5.Name = "Radio共通検討No5"
        Me.Radio共通検討No5.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No5.TabIndex = 9
        Me.Radio共通検討No5.TabStop = True
        Me.Radio共通検討No5.Tag = "4"
        Me.Radio共通検討No5.Text = "No5"
        Me.Radio共通検討No5.UseVisualStyleBackColor = True
        '
        'Radio共通検討No6
        '
        Me.Radio共通検討No6.Location = New System.Drawing.Point(4, 141)
        Me.Radio共通検討No6.Name = "Radio共通検討No6"
        Me.Radio共通検討No6.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No6.TabIndex = 10
        Me.Radio共通検討No6.TabStop = True
        Me.Radio共通検討No6.Tag = "5"
        Me.Radio共通検討No6.Text = "No6"
        Me.Radio共通検討No6.UseVisualStyleBackColor = True
        '
        'Radio共通検討No7
        '
        Me.Radio共通検討No7.Location = New System.Drawing.Point(4, 164)
        Me.Radio共通検討No7.Name = "Radio共通検討No7"
        Me.Radio共通検討No7.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No7.TabIndex = 11
        Me.Radio共通検討No7.TabStop = True
        Me.Radio共通検討No7.Tag = "6"
        Me.Radio共通検討No7.Text = "No7"
        Me.Radio共通検討No7.UseVisualStyleBackColor = True
        '
        'Radio共通検討No8
        '
        Me.Radio共通検討No8.Location = New System.Drawing.Point(4, 187)
        Me.Radio共通検討No8.Name = "Radio共通検討No8"
        Me.Radio共通検討No8.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No8.TabIndex = 12
        Me.Radio共通検討No8.TabStop = True
        Me.Radio共通検討No8.Tag = "7"
        Me.Radio共通検討No8.Text = "No8"
        Me.Radio共通検討No8.UseVisualStyleBackColor = True
        '
        'Radio共通検討No9
        '
        Me.Radio共通検討No9.Location = New System.Drawing.Point(4, 210)
        Me.Radio共通検討No9.Name = "Radio共通検討No9"
        Me.Radio共通検討No9.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No9.TabIndex = 13
        Me.Radio共通検討No9.TabStop = True
        Me.Radio共通検討No9.Tag = "8"
        Me.Radio共通検討No9.Text = "No9"
        Me.Radio共通検討No9.UseVisualStyleBackColor = True
        '
        'Radio共通検討No10
        '
        Me.Radio共通検討No10.Location = New System.Drawing.Point(4, 233)
        Me.Radio共通検討No10.Name = "Radio共通検討No10"
        Me.Radio共通検討No10.Size = New System.Drawing.Size(54, 22)
        Me.Radio共通検討No10.TabIndex = 14
        Me.Radio共通検討No10.TabStop = True
        Me.Radio共通検討No10.Tag = "9"
        Me.Radio共通検討No10.Text = "No10"
        Me.Radio共通検討No10.UseVisualStyleBackColor = True
        '
        'Lbl選択中検討No
        '
        Me.Lbl選択中検討No.Location = New System.Drawing.Point(4, 264)
        Me.Lbl選択中検討No.Name = "Lbl選択中検討No"
        Me.Lbl選択中検討No.Size = New System.Drawing.Size(300, 20)
        Me.Lbl選択中検討No.Text = ""
        '
        'Panel土圧
        '
        Me.Panel土圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel土圧.Controls.Add(Me.Label505)
        Me.Panel土圧.Controls.Add(Me.BtnH5)
        Me.Panel土圧.Controls.Add(Me.Label506)
        Me.Panel土圧.Controls.Add(Me.Label507)
        Me.Panel土圧.Controls.Add(Me.Label508)
        Me.Panel土圧.Controls.Add(Me.LblβU)
        Me.Panel土圧.Controls.Add(Me.Label509)
        Me.Panel土圧.Controls.Add(Me.LblβR)
        Me.Panel土圧.Controls.Add(Me.Label119)
        Me.Panel土圧.Controls.Add(Me.LblΦU)
        Me.Panel土圧.Controls.Add(Me.Label148)
        Me.Panel土圧.Controls.Add(Me.LblΦR)
        Me.Panel土圧.Controls.Add(Me.Label212)
        Me.Panel土圧.Controls.Add(Me.LblΦ下U)
        Me.Panel土圧.Controls.Add(Me.Label210)
        Me.Panel土圧.Controls.Add(Me.LblΦ下R)
        Me.Panel土圧.Controls.Add(Me.Lblδ主Uタイトル)
        Me.Panel土圧.Controls.Add(Me.LblδU)
        Me.Panel土圧.Controls.Add(Me.Lblδ主Rタイトル)
        Me.Panel土圧.Controls.Add(Me.LblδR)
        Me.Panel土圧.Controls.Add(Me.Lblδ受Uタイトル)
        Me.Panel土圧.Controls.Add(Me.Lblδ受U)
        Me.Panel土圧.Controls.Add(Me.Lblδ受Rタイトル)
        Me.Panel土圧.Controls.Add(Me.Lblδ受R)
        Me.Panel土圧.Controls.Add(Me.Label510)
        Me.Panel土圧.Controls.Add(Me.LblωU)
        Me.Panel土圧.Controls.Add(Me.Label511)
        Me.Panel土圧.Controls.Add(Me.LblωR)
        Me.Panel土圧.Controls.Add(Me.Btn土圧詳細)
        Me.Panel土圧.Controls.Add(Me.Btn土圧作用点海側)
        Me.Panel土圧.Controls.Add(Me.Btn土圧作用点陸側)
        Me.Panel土圧.Controls.Add(Me.Btn作用点編集海)
        Me.Panel土圧.Controls.Add(Me.Btn作用点編集陸)
        Me.Panel土圧.Location = New System.Drawing.Point(960, 0)
        Me.Panel土圧.Name = "Panel土圧"
        Me.Panel土圧.Size = New System.Drawing.Size(300, 640)
        Me.Panel土圧.TabIndex = 0
        '
        'Label505
        '
        Me.Label505.AutoSize = True
        Me.Label505.Location = New System.Drawing.Point(8, 11)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(52, 15)
        Me.Label505.Text = "土圧諸元"
        '
        'BtnH5
        '
        Me.BtnH5.Location = New System.Drawing.Point(266, 4)
        Me.BtnH5.Name = "BtnH5"
        Me.BtnH5.Size = New System.Drawing.Size(26, 24)
        Me.BtnH5.TabIndex = 1
        Me.BtnH5.Text = "?"
        Me.BtnH5.UseVisualStyleBackColor = True
        '
        'Label506
        '
        Me.Label506.AutoSize = True
        Me.Label506.Location = New System.Drawing.Point(60, 43)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(26, 15)
        Me.Label506.Text = "海側"
        '
        'Label507
        '
        Me.Label507.AutoSize = True
        Me.Label507.Location = New System.Drawing.Point(200, 43)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(26, 15)
        Me.Label507.Text = "陸側"
        '
        'Label508
        '
        Me.Label508.AutoSize = True
        Me.Label508.Location = New System.Drawing.Point(8, 67)
        Me.Label508.Name = "Label508"
        Me.Label508.Size = New System.Drawing.Size(46, 15)
        Me.Label508.Text = "β"
        '
        'LblβU
        '
        Me.LblβU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblβU.Location = New System.Drawing.Point(60, 64)
        Me.LblβU.Name = "LblβU"
        Me.LblβU.Size = New System.Drawing.Size(76, 22)
        Me.LblβU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblβU.Text = ""
        '
        'Label509
        '
        Me.Label509.AutoSize = True
        Me.Label509.Location = New System.Drawing.Point(148, 67)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(46, 15)
        Me.Label509.Text = "β"
        '
        'LblβR
        '
        Me.LblβR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblβR.Location = New System.Drawing.Point(200, 64)
        Me.LblβR.Name = "LblβR"
        Me.LblβR.Size = New System.Drawing.Size(76, 22)
        Me.LblβR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblβR.Text = ""
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(8, 95)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(46, 15)
        Me.Label119.Text = "Φ"
        '
        'LblΦU
        '
        Me.LblΦU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblΦU.Location = New System.Drawing.Point(60, 92)
        Me.LblΦU.Name = "LblΦU"
        Me.LblΦU.Size = New System.Drawing.Size(76, 22)
        Me.LblΦU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblΦU.Text = ""
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(148, 95)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(46, 15)
        Me.Label148.Text = "Φ"
        '
        'LblΦR
        '
        Me.LblΦR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblΦR.Location = New System.Drawing.Point(200, 92)
        Me.LblΦR.Name = "LblΦR"
        Me.LblΦR.Size = New System.Drawing.Size(76, 22)
        Me.LblΦR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblΦR.Text = ""
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(8, 123)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(46, 15)
        Me.Label212.Text = ""
        '
        'LblΦ下U
        '
        Me.LblΦ下U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblΦ下U.Location = New System.Drawing.Point(60, 120)
        Me.LblΦ下U.Name = "LblΦ下U"
        Me.LblΦ下U.Size = New System.Drawing.Size(76, 22)
        Me.LblΦ下U.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblΦ下U.Text = ""
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(148, 123)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(46, 15)
        Me.Label210.Text = ""
        '
        'LblΦ下R
        '
        Me.LblΦ下R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblΦ下R.Location = New System.Drawing.Point(200, 120)
        Me.LblΦ下R.Name = "LblΦ下R"
        Me.LblΦ下R.Size = New System.Drawing.Size(76, 22)
        Me.LblΦ下R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblΦ下R.Text = ""
        '
        'Lblδ主Uタイトル
        '
        Me.Lblδ主Uタイトル.AutoSize = True
        Me.Lblδ主Uタイトル.Location = New System.Drawing.Point(8, 151)
        Me.Lblδ主Uタイトル.Name = "Lblδ主Uタイトル"
        Me.Lblδ主Uタイトル.Size = New System.Drawing.Size(46, 15)
        Me.Lblδ主Uタイトル.Text = "δ"
        '
        'LblδU
        '
        Me.LblδU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblδU.Location = New System.Drawing.Point(60, 148)
        Me.LblδU.Name = "LblδU"
        Me.LblδU.Size = New System.Drawing.Size(76, 22)
        Me.LblδU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblδU.Text = ""
        '
        'Lblδ主Rタイトル
        '
        Me.Lblδ主Rタイトル.AutoSize = True
        Me.Lblδ主Rタイトル.Location = New System.Drawing.Point(148, 151)
        Me.Lblδ主Rタイトル.Name = "Lblδ主Rタイトル"
        Me.Lblδ主Rタイトル.Size = New System.Drawing.Size(46, 15)
        Me.Lblδ主Rタイトル.Text = "δ"
        '
        'LblδR
        '
        Me.LblδR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblδR.Location = New System.Drawing.Point(200, 148)
        Me.LblδR.Name = "LblδR"
        Me.LblδR.Size = New System.Drawing.Size(76, 22)
        Me.LblδR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblδR.Text = ""
        '
        'Lblδ受Uタイトル
        '
        Me.Lblδ受Uタイトル.AutoSize = True
        Me.Lblδ受Uタイトル.Location = New System.Drawing.Point(8, 179)
        Me.Lblδ受Uタイトル.Name = "Lblδ受Uタイトル"
        Me.Lblδ受Uタイトル.Size = New System.Drawing.Size(46, 15)
        Me.Lblδ受Uタイトル.Text = "δ受"
        '
        'Lblδ受U
        '
        Me.Lblδ受U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lblδ受U.Location = New System.Drawing.Point(60, 176)
        Me.Lblδ受U.Name = "Lblδ受U"
        Me.Lblδ受U.Size = New System.Drawing.Size(76, 22)
        Me.Lblδ受U.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lblδ受U.Text = ""
        '
        'Lblδ受Rタイトル
        '
        Me.Lblδ受Rタイトル.AutoSize = True
        Me.Lblδ受Rタイトル.Location = New System.Drawing.Point(148, 179)
        Me.Lblδ受Rタイトル.Name = "Lblδ受Rタイトル"
        Me.Lblδ受Rタイトル.Size = New System.Drawing.Size(46, 15)
        Me.Lblδ受Rタイトル.Text = "δ受"
        '
        'Lblδ受R
        '
        Me.Lblδ受R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lblδ受R.Location = New System.Drawing.Point(200, 176)
        Me.Lblδ受R.Name = "Lblδ受R"
        Me.Lblδ受R.Size = New System.Drawing.Size(76, 22)
        Me.Lblδ受R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lblδ受R.Text = ""
        '
        'Label510
        '
        Me.Label510.AutoSize = True
        Me.Label510.Location = New System.Drawing.Point(8, 207)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(46, 15)
        Me.Label510.Text = "ω"
        '
        'LblωU
        '
        Me.LblωU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblωU.Location = New System.Drawing.Point(60, 204)
        Me.LblωU.Name = "LblωU"
        Me.LblωU.Size = New System.Drawing.Size(76, 22)
        Me.LblωU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblωU.Text = ""
        '
        'Label511
        '
        Me.Label511.AutoSize = True
        Me.Label511.Location = New System.Drawing.Point(148, 207)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(46, 15)
        Me.Label511.Text = "ω"
        '
        'LblωR
        '
        Me.LblωR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblωR.Location = New System.Drawing.Point(200, 204)
        Me.LblωR.Name = "LblωR"
        Me.LblωR.Size = New System.Drawing.Size(76, 22)
        Me.LblωR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblωR.Text = ""
        '
        'Btn土圧詳細
        '
        Me.Btn土圧詳細.Location = New System.Drawing.Point(8, 240)
        Me.Btn土圧詳細.Name = "Btn土圧詳細"
        Me.Btn土圧詳細.Size = New System.Drawing.Size(150, 30)
        Me.Btn土圧詳細.TabIndex = 28
        Me.Btn土圧詳細.Text = "土圧詳細..."
        Me.Btn土圧詳細.UseVisualStyleBackColor = True
        '
        'Btn土圧作用点海側
        '
        Me.Btn土圧作用点海側.Location = New System.Drawing.Point(8, 280)
        Me.Btn土圧作用点海側.Name = "Btn土圧作用点海側"
        Me.Btn土圧作用点海側.Size = New System.Drawing.Size(134, 30)
        Me.Btn土圧作用点海側.TabIndex = 29
        Me.Btn土圧作用点海側.Text = "海側作用点設定"
        Me.Btn土圧作用点海側.UseVisualStyleBackColor = True
        '
        'Btn土圧作用点陸側
        '
        Me.Btn土圧作用点陸側.Location = New System.Drawing.Point(146, 280)
        Me.Btn土圧作用点陸側.Name = "Btn土圧作用点陸側"
        Me.Btn土圧作用点陸側.Size = New System.Drawing.Size(134, 30)
        Me.Btn土圧作用点陸側.TabIndex = 30
        Me.Btn土圧作用点陸側.Text = "陸側作用点設定"
        Me.Btn土圧作用点陸側.UseVisualStyleBackColor = True
        '
        'Btn作用点編集海
        '
        Me.Btn作用点編集海.Location = New System.Drawing.Point(8, 314)
        Me.Btn作用点編集海.Name = "Btn作用点編集海"
        Me.Btn作用点編集海.Size = New System.Drawing.Size(134, 30)
        Me.Btn作用点編集海.TabIndex = 31
        Me.Btn作用点編集海.Text = "海側作用点編集"
        Me.Btn作用点編集海.UseVisualStyleBackColor = True
        '
        'Btn作用点編集陸
        '
        Me.Btn作用点編集陸.Location = New System.Drawing.Point(146, 314)
        Me.Btn作用点編集陸.Name = "Btn作用点編集陸"
        Me.Btn作用点編集陸.Size = New System.Drawing.Size(134, 30)
        Me.Btn作用点編集陸.TabIndex = 32
        Me.Btn作用点編集陸.Text = "陸側作用点編集"
        Me.Btn作用点編集陸.UseVisualStyleBackColor = True
        '
        'Group波圧式選択
        '
        Me.Group波圧式選択.Controls.Add(Me.Radio波圧重複波)
        Me.Group波圧式選択.Controls.Add(Me.Radio波圧砕波)
        Me.Group波圧式選択.Controls.Add(Me.Radio波圧合田式港湾)
        Me.Group波圧式選択.Controls.Add(Me.Radio波圧合田式漁港)
        Me.Group波圧式選択.Controls.Add(Me.Radio津波谷本式)
        Me.Group波圧式選択.Controls.Add(Me.Radio津波修正谷本式)
        Me.Group波圧式選択.Controls.Add(Me.Radio津波静水圧差による算定式)
        Me.Group波圧式選択.Controls.Add(Me.Radio水工研提案式)
        Me.Group波圧式選択.Controls.Add(Me.Radio谷本式消波ブロック被覆堤)
        Me.Group波圧式選択.Controls.Add(Me.Radioフルード数による算定法)
        Me.Group波圧式選択.Controls.Add(Me.Radio津波遡上水深による算定法)
        Me.Group波圧式選択.Location = New System.Drawing.Point(330, 3)
        Me.Group波圧式選択.Name = "Group波圧式選択"
        Me.Group波圧式選択.Size = New System.Drawing.Size(290, 296)
        Me.Group波圧式選択.TabIndex = 1
        Me.Group波圧式選択.Text = "波圧式"
        '
        'Radio波圧重複波
        '
        Me.Radio波圧重複波.Location = New System.Drawing.Point(10, 22)
        Me.Radio波圧重複波.Name = "Radio波圧重複波"
        Me.Radio波圧重複波.Size = New System.Drawing.Size(272, 22)
        Me.Radio波圧重複波.TabIndex = 0
        Me.Radio波圧重複波.TabStop = True
        Me.Radio波圧重複波.Tag = "0"
        Me.Radio波圧重複波.Text = "波圧式－重複波"
        Me.Radio波圧重複波.UseVisualStyleBackColor = True
        '
        'Radio波圧砕波
        '
        Me.Radio波圧砕波.Location = New System.Drawing.Point(10, 46)
        Me.Radio波圧砕波.Name = "Radio波圧砕波"
        Me.Radio波圧砕波.Size = New System.Drawing.Size(272, 22)
        Me.Radio波圧砕波.TabIndex = 1
        Me.Radio波圧砕波.TabStop = True
        Me.Radio波圧砕波.Tag = "1"
        Me.Radio波圧砕波.Text = "波圧式－砕波"
        Me.Radio波圧砕波.UseVisualStyleBackColor = True
        '
        'Radio波圧合田式港湾
        '
        Me.Radio波圧合田式港湾.Location = New System.Drawing.Point(10, 70)
        Me.Radio波圧合田式港湾.Name = "Radio波圧合田式港湾"
        Me.Radio波圧合田式港湾.Size = New System.Drawing.Size(272, 22)
        Me.Radio波圧合田式港湾.TabIndex = 2
        Me.Radio波圧合田式港湾.TabStop = True
        Me.Radio波圧合田式港湾.Tag = "2"
        Me.Radio波圧合田式港湾.Text = "波圧式－合田式(港湾基準)"
        Me.Radio波圧合田式港湾.UseVisualStyleBackColor = True
        '
        'Radio波圧合田式漁港
        '
        Me.Radio波圧合田式漁港.Location = New System.Drawing.Point(10, 94)
        Me.Radio波圧合田式漁港.Name = "Radio波圧合田式漁港"
        Me.Radio波圧合田式漁港.Size = New System.Drawing.Size(272, 22)
        Me.Radio波圧合田式漁港.TabIndex = 3
        Me.Radio波圧合田式漁港.TabStop = True
        Me.Radio波圧合田式漁港.Tag = "8"
        Me.Radio波圧合田式漁港.Text = "波圧式－合田式(漁港基準)"
        Me.Radio波圧合田式漁港.UseVisualStyleBackColor = True
        '
        'Radio津波谷本式
        '
        Me.Radio津波谷本式.Location = New System.Drawing.Point(10, 118)
        Me.Radio津波谷本式.Name = "Radio津波谷本式"
        Me.Radio津波谷本式.Size = New System.Drawing.Size(272, 22)
        Me.Radio津波谷本式.TabIndex = 4
        Me.Radio津波谷本式.TabStop = True
        Me.Radio津波谷本式.Tag = "3"
        Me.Radio津波谷本式.Text = "津波式－谷本式"
        Me.Radio津波谷本式.UseVisualStyleBackColor = True
        '
        'Radio津波修正谷本式
        '
        Me.Radio津波修正谷本式.Location = New System.Drawing.Point(10, 142)
        Me.Radio津波修正谷本式.Name = "Radio津波修正谷本式"
        Me.Radio津波修正谷本式.Size = New System.Drawing.Size(272, 22)
        Me.Radio津波修正谷本式.TabIndex = 5
        Me.Radio津波修正谷本式.TabStop = True
        Me.Radio津波修正谷本式.Tag = "4"
        Me.Radio津波修正谷本式.Text = "津波式－修正谷本式"
        Me.Radio津波修正谷本式.UseVisualStyleBackColor = True
        '
        'Radio津波静水圧差による算定式
        '
        Me.Radio津波静水圧差による算定式.Location = New System.Drawing.Point(10, 166)
        Me.Radio津波静水圧差による算定式.Name = "Radio津波静水圧差による算定式"
        Me.Radio津波静水圧差による算定式.Size = New System.Drawing.Size(272, 22)
        Me.Radio津波静水圧差による算定式.TabIndex = 6
        Me.Radio津波静水圧差による算定式.TabStop = True
        Me.Radio津波静水圧差による算定式.Tag = "5"
        Me.Radio津波静水圧差による算定式.Text = "津波式－静水圧差による算定式"
        Me.Radio津波静水圧差による算定式.UseVisualStyleBackColor = True
        '
        'Radio水工研提案式
        '
        Me.Radio水工研提案式.Location = New System.Drawing.Point(10, 190)
        Me.Radio水工研提案式.Name = "Radio水工研提案式"
        Me.Radio水工研提案式.Size = New System.Drawing.Size(272, 22)
        Me.Radio水工研提案式.TabIndex = 7
        Me.Radio水工研提案式.TabStop = True
        Me.Radio水工研提案式.Tag = "6"
        Me.Radio水工研提案式.Text = "津波式－水工研提案式"
        Me.Radio水工研提案式.UseVisualStyleBackColor = True
        '
        'Radio谷本式消波ブロック被覆堤
        '
        Me.Radio谷本式消波ブロック被覆堤.Location = New System.Drawing.Point(10, 214)
        Me.Radio谷本式消波ブロック被覆堤.Name = "Radio谷本式消波ブロック被覆堤"
        Me.Radio谷本式消波ブロック被覆堤.Size = New System.Drawing.Size(272, 22)
        Me.Radio谷本式消波ブロック被覆堤.TabIndex = 8
        Me.Radio谷本式消波ブロック被覆堤.TabStop = True
        Me.Radio谷本式消波ブロック被覆堤.Tag = "7"
        Me.Radio谷本式消波ブロック被覆堤.Text = "津波式－谷本式(消波ブロック被覆堤)"
        Me.Radio谷本式消波ブロック被覆堤.UseVisualStyleBackColor = True
        '
        'Radioフルード数による算定法
        '
        Me.Radioフルード数による算定法.Location = New System.Drawing.Point(10, 238)
        Me.Radioフルード数による算定法.Name = "Radioフルード数による算定法"
        Me.Radioフルード数による算定法.Size = New System.Drawing.Size(272, 22)
        Me.Radioフルード数による算定法.TabIndex = 9
        Me.Radioフルード数による算定法.TabStop = True
        Me.Radioフルード数による算定法.Tag = "9"
        Me.Radioフルード数による算定法.Text = "津波式－フルード数による算定法"
        Me.Radioフルード数による算定法.UseVisualStyleBackColor = True
        '
        'Radio津波遡上水深による算定法
        '
        Me.Radio津波遡上水深による算定法.Location = New System.Drawing.Point(10, 262)
        Me.Radio津波遡上水深による算定法.Name = "Radio津波遡上水深による算定法"
        Me.Radio津波遡上水深による算定法.Size = New System.Drawing.Size(272, 22)
        Me.Radio津波遡上水深による算定法.TabIndex = 10
        Me.Radio津波遡上水深による算定法.TabStop = True
        Me.Radio津波遡上水深による算定法.Tag = "10"
        Me.Radio津波遡上水深による算定法.Text = "津波式－津波遡上水深による算定法"
        Me.Radio津波遡上水深による算定法.UseVisualStyleBackColor = True
        '
        'Group波圧範囲
        '
        Me.Group波圧範囲.Controls.Add(Me.Panel波圧上限)
        Me.Group波圧範囲.Controls.Add(Me.Panel波圧下限)
        Me.Group波圧範囲.Location = New System.Drawing.Point(330, 306)
        Me.Group波圧範囲.Name = "Group波圧範囲"
        Me.Group波圧範囲.Size = New System.Drawing.Size(290, 150)
        Me.Group波圧範囲.TabIndex = 2
        Me.Group波圧範囲.Text = "波圧の作用範囲"
        '
        'Panel波圧上限
        '
        Me.Panel波圧上限.Controls.Add(Me.Label512)
        Me.Panel波圧上限.Controls.Add(Me.RadioHanniHa_JogenSw0)
        Me.Panel波圧上限.Controls.Add(Me.Label1)
        Me.Panel波圧上限.Controls.Add(Me.RadioHanniHa_JogenSw1)
        Me.Panel波圧上限.Controls.Add(Me.TextBox89)
        Me.Panel波圧上限.Location = New System.Drawing.Point(8, 22)
        Me.Panel波圧上限.Name = "Panel波圧上限"
        Me.Panel波圧上限.Size = New System.Drawing.Size(270, 58)
        Me.Panel波圧上限.TabIndex = 0
        '
        'Label512
        '
        Me.Label512.AutoSize = True
        Me.Label512.Location = New System.Drawing.Point(0, 4)
        Me.Label512.Name = "Label512"
        Me.Label512.Size = New System.Drawing.Size(26, 15)
        Me.Label512.Text = "上限"
        '
        'RadioHanniHa_JogenSw0
        '
        Me.RadioHanniHa_JogenSw0.Location = New System.Drawing.Point(44, 0)
        Me.RadioHanniHa_JogenSw0.Name = "RadioHanniHa_JogenSw0"
        Me.RadioHanniHa_JogenSw0.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniHa_JogenSw0.TabIndex = 1
        Me.RadioHanniHa_JogenSw0.TabStop = True
        Me.RadioHanniHa_JogenSw0.Text = "天端高"
        Me.RadioHanniHa_JogenSw0.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(140, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 22)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Text = "--- m"
        '
        'RadioHanniHa_JogenSw1
        '
        Me.RadioHanniHa_JogenSw1.Location = New System.Drawing.Point(44, 30)
        Me.RadioHanniHa_JogenSw1.Name = "RadioHanniHa_JogenSw1"
        Me.RadioHanniHa_JogenSw1.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniHa_JogenSw1.TabIndex = 3
        Me.RadioHanniHa_JogenSw1.TabStop = True
        Me.RadioHanniHa_JogenSw1.Text = "入力"
        Me.RadioHanniHa_JogenSw1.UseVisualStyleBackColor = True
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(140, 30)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(110, 22)
        Me.TextBox89.TabIndex = 4
        Me.TextBox89.Tag = "0.000"
        Me.TextBox89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel波圧下限
        '
        Me.Panel波圧下限.Controls.Add(Me.Label513)
        Me.Panel波圧下限.Controls.Add(Me.RadioHanniDo_KagenSw0)
        Me.Panel波圧下限.Controls.Add(Me.Label12)
        Me.Panel波圧下限.Controls.Add(Me.RadioHanniDo_KagenSw1)
        Me.Panel波圧下限.Controls.Add(Me.TextBox4)
        Me.Panel波圧下限.Location = New System.Drawing.Point(8, 84)
        Me.Panel波圧下限.Name = "Panel波圧下限"
        Me.Panel波圧下限.Size = New System.Drawing.Size(270, 58)
        Me.Panel波圧下限.TabIndex = 1
        '
        'Label513
        '
        Me.Label513.AutoSize = True
        Me.Label513.Location = New System.Drawing.Point(0, 4)
        Me.Label513.Name = "Label513"
        Me.Label513.Size = New System.Drawing.Size(26, 15)
        Me.Label513.Text = "下限"
        '
        'RadioHanniDo_KagenSw0
        '
        Me.RadioHanniDo_KagenSw0.Location = New System.Drawing.Point(44, 0)
        Me.RadioHanniDo_KagenSw0.Name = "RadioHanniDo_KagenSw0"
        Me.RadioHanniDo_KagenSw0.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniDo_KagenSw0.TabIndex = 1
        Me.RadioHanniDo_KagenSw0.TabStop = True
        Me.RadioHanniDo_KagenSw0.Text = "設置高"
        Me.RadioHanniDo_KagenSw0.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(140, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 22)
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Text = "--- m"
        '
        'RadioHanniDo_KagenSw1
        '
        Me.RadioHanniDo_KagenSw1.Location = New System.Drawing.Point(44, 30)
        Me.RadioHanniDo_KagenSw1.Name = "RadioHanniDo_KagenSw1"
        Me.RadioHanniDo_KagenSw1.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniDo_KagenSw1.TabIndex = 3
        Me.RadioHanniDo_KagenSw1.TabStop = True
        Me.RadioHanniDo_KagenSw1.Text = "入力"
        Me.RadioHanniDo_KagenSw1.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(140, 30)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(110, 22)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Tag = "0.000"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnH6
        '
        Me.BtnH6.Location = New System.Drawing.Point(1230, 6)
        Me.BtnH6.Name = "BtnH6"
        Me.BtnH6.Size = New System.Drawing.Size(26, 24)
        Me.BtnH6.TabIndex = 3
        Me.BtnH6.Text = "?"
        Me.BtnH6.UseVisualStyleBackColor = True
        '
        'Group波圧式配置基準
        '
        Me.Group波圧式配置基準.Location = New System.Drawing.Point(630, 3)
        Me.Group波圧式配置基準.Name = "Group波圧式配置基準"
        Me.Group波圧式配置基準.Size = New System.Drawing.Size(560, 470)
        Me.Group波圧式配置基準.TabIndex = 4
        Me.Group波圧式配置基準.Text = "配置基準"
        Me.Group波圧式配置基準.Visible = False
        '
        'Group波圧式
        '
        Me.Group波圧式.Controls.Add(Me.Label514)
        Me.Group波圧式.Controls.Add(Me.TxtHD)
        Me.Group波圧式.Controls.Add(Me.Label515)
        Me.Group波圧式.Controls.Add(Me.TextBox69)
        Me.Group波圧式.Controls.Add(Me.Label516)
        Me.Group波圧式.Controls.Add(Me.TxtL)
        Me.Group波圧式.Controls.Add(Me.Label517)
        Me.Group波圧式.Controls.Add(Me.txtβ1)
        Me.Group波圧式.Controls.Add(Me.Label518)
        Me.Group波圧式.Controls.Add(Me.Txtβ2)
        Me.Group波圧式.Controls.Add(Me.Label519)
        Me.Group波圧式.Controls.Add(Me.TextBox15)
        Me.Group波圧式.Controls.Add(Me.Label520)
        Me.Group波圧式.Controls.Add(Me.TextBox84)
        Me.Group波圧式.Controls.Add(Me.Label521)
        Me.Group波圧式.Controls.Add(Me.TextBox83)
        Me.Group波圧式.Controls.Add(Me.Label522)
        Me.Group波圧式.Controls.Add(Me.TxtAlfa波圧)
        Me.Group波圧式.Controls.Add(Me.Panel波圧補正係数)
        Me.Group波圧式.Controls.Add(Me.Label524)
        Me.Group波圧式.Controls.Add(Me.txtRmd0)
        Me.Group波圧式.Controls.Add(Me.Label525)
        Me.Group波圧式.Controls.Add(Me.txtRmd1)
        Me.Group波圧式.Controls.Add(Me.Label526)
        Me.Group波圧式.Controls.Add(Me.txtRmd2)
        Me.Group波圧式.Controls.Add(Me.Label527)
        Me.Group波圧式.Controls.Add(Me.txtRmd3)
        Me.Group波圧式.Controls.Add(Me.LblH0D)
        Me.Group波圧式.Controls.Add(Me.txtH0D)
        Me.Group波圧式.Controls.Add(Me.LblHmax)
        Me.Group波圧式.Controls.Add(Me.txtHmax)
        Me.Group波圧式.Controls.Add(Me.chk衝撃砕波)
        Me.Group波圧式.Controls.Add(Me.Group衝撃砕波)
        Me.Group波圧式.Location = New System.Drawing.Point(630, 3)
        Me.Group波圧式.Name = "Group波圧式"
        Me.Group波圧式.Size = New System.Drawing.Size(560, 470)
        Me.Group波圧式.TabIndex = 5
        Me.Group波圧式.Text = "波圧式"
        '
        'Label514
        '
        Me.Label514.AutoSize = True
        Me.Label514.Location = New System.Drawing.Point(10, 27)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(143, 15)
        Me.Label514.Text = "設計波高 HD (m)"
        '
        'TxtHD
        '
        Me.TxtHD.Location = New System.Drawing.Point(180, 24)
        Me.TxtHD.Name = "TxtHD"
        Me.TxtHD.Size = New System.Drawing.Size(80, 22)
        Me.TxtHD.TabIndex = 1
        Me.TxtHD.Tag = "0.000"
        Me.TxtHD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label515
        '
        Me.Label515.AutoSize = True
        Me.Label515.Location = New System.Drawing.Point(10, 55)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(169, 15)
        Me.Label515.Text = "直立壁前面の水深 h (m)"
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(180, 52)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(80, 22)
        Me.TextBox69.TabIndex = 3
        Me.TextBox69.Tag = "0.000"
        Me.TextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label516
        '
        Me.Label516.AutoSize = True
        Me.Label516.Location = New System.Drawing.Point(10, 83)
        Me.Label516.Name = "Label516"
        Me.Label516.Size = New System.Drawing.Size(104, 15)
        Me.Label516.Text = "波長 L (m)"
        '
        'TxtL
        '
        Me.TxtL.Location = New System.Drawing.Point(180, 80)
        Me.TxtL.Name = "TxtL"
        Me.TxtL.Size = New System.Drawing.Size(80, 22)
        Me.TxtL.TabIndex = 5
        Me.TxtL.Tag = "0.000"
        Me.TxtL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label517
        '
        Me.Label517.AutoSize = True
        Me.Label517.Location = New System.Drawing.Point(10, 111)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(156, 15)
        Me.Label517.Text = "砕波の入射角 β (°)"
        '
        'txtβ1
        '
        Me.txtβ1.Location = New System.Drawing.Point(180, 108)
        Me.txtβ1.Name = "txtβ1"
        Me.txtβ1.Size = New System.Drawing.Size(80, 22)
        Me.txtβ1.TabIndex = 7
        Me.txtβ1.Tag = "0.000"
        Me.txtβ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label518
        '
        Me.Label518.AutoSize = True
        Me.Label518.Location = New System.Drawing.Point(10, 139)
        Me.Label518.Name = "Label518"
        Me.Label518.Size = New System.Drawing.Size(143, 15)
        Me.Label518.Text = "波向の角度 β (°)"
        '
        'Txtβ2
        '
        Me.Txtβ2.Location = New System.Drawing.Point(180, 136)
        Me.Txtβ2.Name = "Txtβ2"
        Me.Txtβ2.Size = New System.Drawing.Size(80, 22)
        Me.Txtβ2.TabIndex = 9
        Me.Txtβ2.Tag = "0.000"
        Me.Txtβ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label519
        '
        Me.Label519.AutoSize = True
        Me.Label519.Location = New System.Drawing.Point(10, 167)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(48, 15)
        Me.Label519.Text = "h' (m)"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(180, 164)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(80, 22)
        Me.TextBox15.TabIndex = 11
        Me.TextBox15.Tag = "0.000"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label520
        '
        Me.Label520.AutoSize = True
        Me.Label520.Location = New System.Drawing.Point(10, 195)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(40, 15)
        Me.Label520.Text = "d (m)"
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(180, 192)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(80, 22)
        Me.TextBox84.TabIndex = 13
        Me.TextBox84.Tag = "0.000"
        Me.TextBox84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label521
        '
        Me.Label521.AutoSize = True
        Me.Label521.Location = New System.Drawing.Point(10, 223)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(48, 15)
        Me.Label521.Text = "hb (m)"
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(180, 220)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(80, 22)
        Me.TextBox83.TabIndex = 15
        Me.TextBox83.Tag = "0.000"
        Me.TextBox83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label522
        '
        Me.Label522.AutoSize = True
        Me.Label522.Location = New System.Drawing.Point(10, 251)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(78, 15)
        Me.Label522.Text = "波圧係数 α"
        '
        'TxtAlfa波圧
        '
        Me.TxtAlfa波圧.Location = New System.Drawing.Point(180, 248)
        Me.TxtAlfa波圧.Name = "TxtAlfa波圧"
        Me.TxtAlfa波圧.Size = New System.Drawing.Size(80, 22)
        Me.TxtAlfa波圧.TabIndex = 17
        Me.TxtAlfa波圧.Tag = "0.00"
        Me.TxtAlfa波圧.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel波圧補正係数
        '
        Me.Panel波圧補正係数.Controls.Add(Me.Label523)
        Me.Panel波圧補正係数.Controls.Add(Me.RadioRmdSw0)
        Me.Panel波圧補正係数.Controls.Add(Me.RadioRmdSw1)
        Me.Panel波圧補正係数.Controls.Add(Me.RadioRmdSw2)
        Me.Panel波圧補正係数.Location = New System.Drawing.Point(280, 18)
        Me.Panel波圧補正係数.Name = "Panel波圧補正係数"
        Me.Panel波圧補正係数.Size = New System.Drawing.Size(270, 88)
        Me.Panel波圧補正係数.TabIndex = 18
        '
        'Label523
        '
        Me.Label523.AutoSize = True
        Me.Label523.Location = New System.Drawing.Point(0, 3)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(91, 15)
        Me.Label523.Text = "波圧の補正係数"
        '
        'RadioRmdSw0
        '
        Me.RadioRmdSw0.Location = New System.Drawing.Point(10, 20)
        Me.RadioRmdSw0.Name = "RadioRmdSw0"
        Me.RadioRmdSw0.Size = New System.Drawing.Size(240, 22)
        Me.RadioRmdSw0.TabIndex = 1
        Me.RadioRmdSw0.TabStop = True
        Me.RadioRmdSw0.Text = "入力する"
        Me.RadioRmdSw0.UseVisualStyleBackColor = True
        '
        'RadioRmdSw1
        '
        Me.RadioRmdSw1.Location = New System.Drawing.Point(10, 42)
        Me.RadioRmdSw1.Name = "RadioRmdSw1"
        Me.RadioRmdSw1.Size = New System.Drawing.Size(240, 22)
        Me.RadioRmdSw1.TabIndex = 2
        Me.RadioRmdSw1.TabStop = True
        Me.RadioRmdSw1.Text = "自動計算(通常)"
        Me.RadioRmdSw1.UseVisualStyleBackColor = True
        '
        'RadioRmdSw2
        '
        Me.RadioRmdSw2.Location = New System.Drawing.Point(10, 64)
        Me.RadioRmdSw2.Name = "RadioRmdSw2"
        Me.RadioRmdSw2.Size = New System.Drawing.Size(240, 22)
        Me.RadioRmdSw2.TabIndex = 3
        Me.RadioRmdSw2.TabStop = True
        Me.RadioRmdSw2.Text = "自動計算(中嶋式)"
        Me.RadioRmdSw2.UseVisualStyleBackColor = True
        '
        'Label524
        '
        Me.Label524.AutoSize = True
        Me.Label524.Location = New System.Drawing.Point(280, 113)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(26, 15)
        Me.Label524.Text = "λ0"
        '
        'txtRmd0
        '
        Me.txtRmd0.Location = New System.Drawing.Point(450, 110)
        Me.txtRmd0.Name = "txtRmd0"
        Me.txtRmd0.Size = New System.Drawing.Size(80, 22)
        Me.txtRmd0.TabIndex = 20
        Me.txtRmd0.Tag = "0.000"
        Me.txtRmd0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label525
        '
        Me.Label525.AutoSize = True
        Me.Label525.Location = New System.Drawing.Point(280, 141)
        Me.Label525.Name = "Label525"
        Me.Label525.Size = New System.Drawing.Size(26, 15)
        Me.Label525.Text = "λ1"
        '
        'txtRmd1
        '
        Me.txtRmd1.Location = New System.Drawing.Point(450, 138)
        Me.txtRmd1.Name = "txtRmd1"
        Me.txtRmd1.Size = New System.Drawing.Size(80, 22)
        Me.txtRmd1.TabIndex = 22
        Me.txtRmd1.Tag = "0.000"
        Me.txtRmd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label526
        '
        Me.Label526.AutoSize = True
        Me.Label526.Location = New System.Drawing.Point(280, 169)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(26, 15)
        Me.Label526.Text = "λ2"
        '
        'txtRmd2
        '
        Me.txtRmd2.Location = New System.Drawing.Point(450, 166)
        Me.txtRmd2.Name = "txtRmd2"
        Me.txtRmd2.Size = New System.Drawing.Size(80, 22)
        Me.txtRmd2.TabIndex = 24
        Me.txtRmd2.Tag = "0.000"
        Me.txtRmd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label527
        '
        Me.Label527.AutoSize = True
        Me.Label527.Location = New System.Drawing.Point(280, 197)
        Me.Label527.Name = "Label527"
        Me.Label527.Size = New System.Drawing.Size(26, 15)
        Me.Label527.Text = "λ3"
        '
        'txtRmd3
        '
        Me.txtRmd3.Location = New System.Drawing.Point(450, 194)
        Me.txtRmd3.Name = "txtRmd3"
        Me.txtRmd3.Size = New System.Drawing.Size(80, 22)
        Me.txtRmd3.TabIndex = 26
        Me.txtRmd3.Tag = "0.000"
        Me.txtRmd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblH0D
        '
        Me.LblH0D.AutoSize = True
        Me.LblH0D.Location = New System.Drawing.Point(280, 225)
        Me.LblH0D.Name = "LblH0D"
        Me.LblH0D.Size = New System.Drawing.Size(160, 15)
        Me.LblH0D.Text = "換算沖波波高 H0' (m)"
        '
        'txtH0D
        '
        Me.txtH0D.Location = New System.Drawing.Point(450, 222)
        Me.txtH0D.Name = "txtH0D"
        Me.txtH0D.Size = New System.Drawing.Size(80, 22)
        Me.txtH0D.TabIndex = 28
        Me.txtH0D.Tag = "0.000"
        Me.txtH0D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblHmax
        '
        Me.LblHmax.AutoSize = True
        Me.LblHmax.Location = New System.Drawing.Point(280, 253)
        Me.LblHmax.Name = "LblHmax"
        Me.LblHmax.Size = New System.Drawing.Size(160, 15)
        Me.LblHmax.Text = "最高波高 Hmax (m)"
        '
        'txtHmax
        '
        Me.txtHmax.Location = New System.Drawing.Point(450, 250)
        Me.txtHmax.Name = "txtHmax"
        Me.txtHmax.Size = New System.Drawing.Size(80, 22)
        Me.txtHmax.TabIndex = 30
        Me.txtHmax.Tag = "0.000"
        Me.txtHmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk衝撃砕波
        '
        Me.chk衝撃砕波.Location = New System.Drawing.Point(10, 284)
        Me.chk衝撃砕波.Name = "chk衝撃砕波"
        Me.chk衝撃砕波.Size = New System.Drawing.Size(260, 22)
        Me.chk衝撃砕波.TabIndex = 31
        Me.chk衝撃砕波.Text = "衝撃砕波圧を考慮する"
        Me.chk衝撃砕波.UseVisualStyleBackColor = True
        '
        'Group衝撃砕波
        '
        Me.Group衝撃砕波.Controls.Add(Me.Label528)
        Me.Group衝撃砕波.Controls.Add(Me.TextBox87)
        Me.Group衝撃砕波.Controls.Add(Me.Label529)
        Me.Group衝撃砕波.Controls.Add(Me.TextBox85)
        Me.Group衝撃砕波.Controls.Add(Me.Label530)
        Me.Group衝撃砕波.Controls.Add(Me.TxtL衝撃砕波)
        Me.Group衝撃砕波.Location = New System.Drawing.Point(10, 310)
        Me.Group衝撃砕波.Name = "Group衝撃砕波"
        Me.Group衝撃砕波.Size = New System.Drawing.Size(540, 70)
        Me.Group衝撃砕波.TabIndex = 32
        Me.Group衝撃砕波.Text = "衝撃砕波圧"
        '
        'Label528
        '
        Me.Label528.AutoSize = True
        Me.Label528.Location = New System.Drawing.Point(10, 33)
        Me.Label528.Name = "Label528"
        Me.Label528.Size = New System.Drawing.Size(48, 15)
        Me.Label528.Text = "BM (m)"
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(80, 30)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(80, 22)
        Me.TextBox87.TabIndex = 1
        Me.TextBox87.Tag = "0.000"
        Me.TextBox87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label529
        '
        Me.Label529.AutoSize = True
        Me.Label529.Location = New System.Drawing.Point(190, 33)
        Me.Label529.Name = "Label529"
        Me.Label529.Size = New System.Drawing.Size(40, 15)
        Me.Label529.Text = "h (m)"
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(260, 30)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(80, 22)
        Me.TextBox85.TabIndex = 3
        Me.TextBox85.Tag = "0.000"
        Me.TextBox85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label530
        '
        Me.Label530.AutoSize = True
        Me.Label530.Location = New System.Drawing.Point(370, 33)
        Me.Label530.Name = "Label530"
        Me.Label530.Size = New System.Drawing.Size(40, 15)
        Me.Label530.Text = "L (m)"
        '
        'TxtL衝撃砕波
        '
        Me.TxtL衝撃砕波.Location = New System.Drawing.Point(440, 30)
        Me.TxtL衝撃砕波.Name = "TxtL衝撃砕波"
        Me.TxtL衝撃砕波.Size = New System.Drawing.Size(80, 22)
        Me.TxtL衝撃砕波.TabIndex = 5
        Me.TxtL衝撃砕波.Tag = "0.000"
        Me.TxtL衝撃砕波.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Group谷本式_修正谷本式
        '
        Me.Group谷本式_修正谷本式.Controls.Add(Me.Panel入射津波高)
        Me.Group谷本式_修正谷本式.Location = New System.Drawing.Point(630, 3)
        Me.Group谷本式_修正谷本式.Name = "Group谷本式_修正谷本式"
        Me.Group谷本式_修正谷本式.Size = New System.Drawing.Size(560, 470)
        Me.Group谷本式_修正谷本式.TabIndex = 6
        Me.Group谷本式_修正谷本式.Text = "谷本式・修正谷本式"
        '
        'Panel入射津波高
        '
        Me.Panel入射津波高.Controls.Add(Me.Label531)
        Me.Panel入射津波高.Controls.Add(Me.Txtai)
        Me.Panel入射津波高.Location = New System.Drawing.Point(10, 22)
        Me.Panel入射津波高.Name = "Panel入射津波高"
        Me.Panel入射津波高.Size = New System.Drawing.Size(300, 28)
        Me.Panel入射津波高.TabIndex = 0
        '
        'Label531
        '
        Me.Label531.AutoSize = True
        Me.Label531.Location = New System.Drawing.Point(0, 5)
        Me.Label531.Name = "Label531"
        Me.Label531.Size = New System.Drawing.Size(169, 15)
        Me.Label531.Text = "入射津波高さ aI (m)"
        '
        'Txtai
        '
        Me.Txtai.Location = New System.Drawing.Point(170, 2)
        Me.Txtai.Name = "Txtai"
        Me.Txtai.Size = New System.Drawing.Size(80, 22)
        Me.Txtai.TabIndex = 1
        Me.Txtai.Tag = "0.000"
        Me.Txtai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Group静水圧差による算定式
        '
        Me.Group静水圧差による算定式.Controls.Add(Me.Label532)
        Me.Group静水圧差による算定式.Controls.Add(Me.TxtAlfaF)
        Me.Group静水圧差による算定式.Controls.Add(Me.Label533)
        Me.Group静水圧差による算定式.Controls.Add(Me.TxtAlfaR)
        Me.Group静水圧差による算定式.Location = New System.Drawing.Point(630, 3)
        Me.Group静水圧差による算定式.Name = "Group静水圧差による算定式"
        Me.Group静水圧差による算定式.Size = New System.Drawing.Size(560, 470)
        Me.Group静水圧差による算定式.TabIndex = 7
        Me.Group静水圧差による算定式.Text = "静水圧差による算定式"
        '
        'Label532
        '
        Me.Label532.AutoSize = True
        Me.Label532.Location = New System.Drawing.Point(10, 27)
        Me.Label532.Name = "Label532"
        Me.Label532.Size = New System.Drawing.Size(104, 15)
        Me.Label532.Text = "前面の係数 αf"
        '
        'TxtAlfaF
        '
        Me.TxtAlfaF.Location = New System.Drawing.Point(180, 24)
        Me.TxtAlfaF.Name = "TxtAlfaF"
        Me.TxtAlfaF.Size = New System.Drawing.Size(80, 22)
        Me.TxtAlfaF.TabIndex = 1
        Me.TxtAlfaF.Tag = "0.00"
        Me.TxtAlfaF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label533
        '
        Me.Label533.AutoSize = True
        Me.Label533.Location = New System.Drawing.Point(10, 55)
        Me.Label533.Name = "Label533"
        Me.Label533.Size = New System.Drawing.Size(104, 15)
        Me.Label533.Text = "背面の係数 αr"
        '
        'TxtAlfaR
        '
        Me.TxtAlfaR.Location = New System.Drawing.Point(180, 52)
        Me.TxtAlfaR.Name = "TxtAlfaR"
        Me.TxtAlfaR.Size = New System.Drawing.Size(80, 22)
        Me.TxtAlfaR.TabIndex = 3
        Me.TxtAlfaR.Tag = "0.00"
        Me.TxtAlfaR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Group水工研提案式
        '
        Me.Group水工研提案式.Controls.Add(Me.Label534)
        Me.Group水工研提案式.Controls.Add(Me.TxtIitaB)
        Me.Group水工研提案式.Controls.Add(Me.Label535)
        Me.Group水工研提案式.Controls.Add(Me.TxtAlfaI)
        Me.Group水工研提案式.Controls.Add(Me.Label536)
        Me.Group水工研提案式.Controls.Add(Me.TxtAlfaIB)
        Me.Group水工研提案式.Location = New System.Drawing.Point(630, 3)
        Me.Group水工研提案式.Name = "Group水工研提案式"
        Me.Group水工研提案式.Size = New System.Drawing.Size(560, 470)
        Me.Group水工研提案式.TabIndex = 8
        Me.Group水工研提案式.Text = "水工研提案式"
        '
        'Label534
        '
        Me.Label534.AutoSize = True
        Me.Label534.Location = New System.Drawing.Point(10, 59)
        Me.Label534.Name = "Label534"
        Me.Label534.Size = New System.Drawing.Size(156, 15)
        Me.Label534.Text = "背面の水位 ηB (m)"
        '
        'TxtIitaB
        '
        Me.TxtIitaB.Location = New System.Drawing.Point(180, 56)
        Me.TxtIitaB.Name = "TxtIitaB"
        Me.TxtIitaB.Size = New System.Drawing.Size(80, 22)
        Me.TxtIitaB.TabIndex = 1
        Me.TxtIitaB.Tag = "0.000"
        Me.TxtIitaB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label535
        '
        Me.Label535.AutoSize = True
        Me.Label535.Location = New System.Drawing.Point(10, 87)
        Me.Label535.Name = "Label535"
        Me.Label535.Size = New System.Drawing.Size(104, 15)
        Me.Label535.Text = "前面の係数 αI"
        '
        'TxtAlfaI
        '
        Me.TxtAlfaI.Location = New System.Drawing.Point(180, 84)
        Me.TxtAlfaI.Name = "TxtAlfaI"
        Me.TxtAlfaI.Size = New System.Drawing.Size(80, 22)
        Me.TxtAlfaI.TabIndex = 3
        Me.TxtAlfaI.Tag = "0.00"
        Me.TxtAlfaI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label536
        '
        Me.Label536.AutoSize = True
        Me.Label536.Location = New System.Drawing.Point(10, 115)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(117, 15)
        Me.Label536.Text = "背面の係数 αIB"
        '
        'TxtAlfaIB
        '
        Me.TxtAlfaIB.Location = New System.Drawing.Point(180, 112)
        Me.TxtAlfaIB.Name = "TxtAlfaIB"
        Me.TxtAlfaIB.Size = New System.Drawing.Size(80, 22)
        Me.TxtAlfaIB.TabIndex = 5
        Me.TxtAlfaIB.Tag = "0.00"
        Me.TxtAlfaIB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Group谷本式消波ブロック被覆堤
        '
        Me.Group谷本式消波ブロック被覆堤.Controls.Add(Me.Label537)
        Me.Group谷本式消波ブロック被覆堤.Controls.Add(Me.Txtλ消波工)
        Me.Group谷本式消波ブロック被覆堤.Location = New System.Drawing.Point(630, 3)
        Me.Group谷本式消波ブロック被覆堤.Name = "Group谷本式消波ブロック被覆堤"
        Me.Group谷本式消波ブロック被覆堤.Size = New System.Drawing.Size(560, 470)
        Me.Group谷本式消波ブロック被覆堤.TabIndex = 9
        Me.Group谷本式消波ブロック被覆堤.Text = "谷本式(消波ブロック被覆堤)"
        '
        'Label537
        '
        Me.Label537.AutoSize = True
        Me.Label537.Location = New System.Drawing.Point(10, 59)
        Me.Label537.Name = "Label537"
        Me.Label537.Size = New System.Drawing.Size(104, 15)
        Me.Label537.Text = "消波工の係数 λ"
        '
        'Txtλ消波工
        '
        Me.Txtλ消波工.Location = New System.Drawing.Point(180, 56)
        Me.Txtλ消波工.Name = "Txtλ消波工"
        Me.Txtλ消波工.Size = New System.Drawing.Size(80, 22)
        Me.Txtλ消波工.TabIndex = 1
        Me.Txtλ消波工.Tag = "0.00"
        Me.Txtλ消波工.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Groupフルード数による算定法
        '
        Me.Groupフルード数による算定法.Controls.Add(Me.Panelフルード数)
        Me.Groupフルード数による算定法.Controls.Add(Me.Label539)
        Me.Groupフルード数による算定法.Controls.Add(Me.TxtUUU)
        Me.Groupフルード数による算定法.Controls.Add(Me.Label540)
        Me.Groupフルード数による算定法.Controls.Add(Me.TxtFrInp)
        Me.Groupフルード数による算定法.Controls.Add(Me.Label541)
        Me.Groupフルード数による算定法.Controls.Add(Me.TxtFr地盤高)
        Me.Groupフルード数による算定法.Controls.Add(Me.Label542)
        Me.Groupフルード数による算定法.Controls.Add(Me.LblFrCal)
        Me.Groupフルード数による算定法.Controls.Add(Me.Label543)
        Me.Groupフルード数による算定法.Controls.Add(Me.LblIitamax)
        Me.Groupフルード数による算定法.Location = New System.Drawing.Point(630, 3)
        Me.Groupフルード数による算定法.Name = "Groupフルード数による算定法"
        Me.Groupフルード数による算定法.Size = New System.Drawing.Size(560, 470)
        Me.Groupフルード数による算定法.TabIndex = 10
        Me.Groupフルード数による算定法.Text = "フルード数による算定法"
        '
        'Panelフルード数
        '
        Me.Panelフルード数.Controls.Add(Me.Label538)
        Me.Panelフルード数.Controls.Add(Me.RadioFrSw0)
        Me.Panelフルード数.Controls.Add(Me.RadioFrSw1)
        Me.Panelフルード数.Controls.Add(Me.RadioFrSw2)
        Me.Panelフルード数.Location = New System.Drawing.Point(10, 18)
        Me.Panelフルード数.Name = "Panelフルード数"
        Me.Panelフルード数.Size = New System.Drawing.Size(300, 88)
        Me.Panelフルード数.TabIndex = 0
        '
        'Label538
        '
        Me.Label538.AutoSize = True
        Me.Label538.Location = New System.Drawing.Point(0, 3)
        Me.Label538.Name = "Label538"
        Me.Label538.Size = New System.Drawing.Size(104, 15)
        Me.Label538.Text = "フルード数 Fr"
        '
        'RadioFrSw0
        '
        Me.RadioFrSw0.Location = New System.Drawing.Point(10, 20)
        Me.RadioFrSw0.Name = "RadioFrSw0"
        Me.RadioFrSw0.Size = New System.Drawing.Size(260, 22)
        Me.RadioFrSw0.TabIndex = 1
        Me.RadioFrSw0.TabStop = True
        Me.RadioFrSw0.Text = "流速 U から算定"
        Me.RadioFrSw0.UseVisualStyleBackColor = True
        '
        'RadioFrSw1
        '
        Me.RadioFrSw1.Location = New System.Drawing.Point(10, 42)
        Me.RadioFrSw1.Name = "RadioFrSw1"
        Me.RadioFrSw1.Size = New System.Drawing.Size(260, 22)
        Me.RadioFrSw1.TabIndex = 2
        Me.RadioFrSw1.TabStop = True
        Me.RadioFrSw1.Text = "Fr を入力"
        Me.RadioFrSw1.UseVisualStyleBackColor = True
        '
        'RadioFrSw2
        '
        Me.RadioFrSw2.Location = New System.Drawing.Point(10, 64)
        Me.RadioFrSw2.Name = "RadioFrSw2"
        Me.RadioFrSw2.Size = New System.Drawing.Size(260, 22)
        Me.RadioFrSw2.TabIndex = 3
        Me.RadioFrSw2.TabStop = True
        Me.RadioFrSw2.Text = "考慮しない"
        Me.RadioFrSw2.UseVisualStyleBackColor = True
        '
        'Label539
        '
        Me.Label539.AutoSize = True
        Me.Label539.Location = New System.Drawing.Point(10, 115)
        Me.Label539.Name = "Label539"
        Me.Label539.Size = New System.Drawing.Size(130, 15)
        Me.Label539.Text = "流速 U (m/s)"
        '
        'TxtUUU
        '
        Me.TxtUUU.Location = New System.Drawing.Point(180, 112)
        Me.TxtUUU.Name = "TxtUUU"
        Me.TxtUUU.Size = New System.Drawing.Size(80, 22)
        Me.TxtUUU.TabIndex = 2
        Me.TxtUUU.Tag = "0.000"
        Me.TxtUUU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label540
        '
        Me.Label540.AutoSize = True
        Me.Label540.Location = New System.Drawing.Point(10, 143)
        Me.Label540.Name = "Label540"
        Me.Label540.Size = New System.Drawing.Size(104, 15)
        Me.Label540.Text = "フルード数 Fr"
        '
        'TxtFrInp
        '
        Me.TxtFrInp.Location = New System.Drawing.Point(180, 140)
        Me.TxtFrInp.Name = "TxtFrInp"
        Me.TxtFrInp.Size = New System.Drawing.Size(80, 22)
        Me.TxtFrInp.TabIndex = 4
        Me.TxtFrInp.Tag = "0.000"
        Me.TxtFrInp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label541
        '
        Me.Label541.AutoSize = True
        Me.Label541.Location = New System.Drawing.Point(10, 171)
        Me.Label541.Name = "Label541"
        Me.Label541.Size = New System.Drawing.Size(91, 15)
        Me.Label541.Text = "地盤高 (m)"
        '
        'TxtFr地盤高
        '
        Me.TxtFr地盤高.Location = New System.Drawing.Point(180, 168)
        Me.TxtFr地盤高.Name = "TxtFr地盤高"
        Me.TxtFr地盤高.Size = New System.Drawing.Size(80, 22)
        Me.TxtFr地盤高.TabIndex = 6
        Me.TxtFr地盤高.Tag = "0.000"
        Me.TxtFr地盤高.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label542
        '
        Me.Label542.AutoSize = True
        Me.Label542.Location = New System.Drawing.Point(10, 199)
        Me.Label542.Name = "Label542"
        Me.Label542.Size = New System.Drawing.Size(104, 15)
        Me.Label542.Text = "Fr (計算値)"
        '
        'LblFrCal
        '
        Me.LblFrCal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFrCal.Location = New System.Drawing.Point(180, 196)
        Me.LblFrCal.Name = "LblFrCal"
        Me.LblFrCal.Size = New System.Drawing.Size(80, 22)
        Me.LblFrCal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblFrCal.Text = "----"
        '
        'Label543
        '
        Me.Label543.AutoSize = True
        Me.Label543.Location = New System.Drawing.Point(10, 227)
        Me.Label543.Name = "Label543"
        Me.Label543.Size = New System.Drawing.Size(104, 15)
        Me.Label543.Text = "ηmax (m)"
        '
        'LblIitamax
        '
        Me.LblIitamax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIitamax.Location = New System.Drawing.Point(180, 224)
        Me.LblIitamax.Name = "LblIitamax"
        Me.LblIitamax.Size = New System.Drawing.Size(80, 22)
        Me.LblIitamax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblIitamax.Text = "----"
        '
        'Group津波遡上水深による算定法
        '
        Me.Group津波遡上水深による算定法.Controls.Add(Me.Label544)
        Me.Group津波遡上水深による算定法.Controls.Add(Me.Txt津波式GAlfa)
        Me.Group津波遡上水深による算定法.Controls.Add(Me.Label545)
        Me.Group津波遡上水深による算定法.Controls.Add(Me.Txt津波式G地盤高)
        Me.Group津波遡上水深による算定法.Location = New System.Drawing.Point(630, 3)
        Me.Group津波遡上水深による算定法.Name = "Group津波遡上水深による算定法"
        Me.Group津波遡上水深による算定法.Size = New System.Drawing.Size(560, 470)
        Me.Group津波遡上水深による算定法.TabIndex = 11
        Me.Group津波遡上水深による算定法.Text = "津波遡上水深による算定法"
        '
        'Label544
        '
        Me.Label544.AutoSize = True
        Me.Label544.Location = New System.Drawing.Point(10, 27)
        Me.Label544.Name = "Label544"
        Me.Label544.Size = New System.Drawing.Size(52, 15)
        Me.Label544.Text = "係数 α"
        '
        'Txt津波式GAlfa
        '
        Me.Txt津波式GAlfa.Location = New System.Drawing.Point(180, 24)
        Me.Txt津波式GAlfa.Name = "Txt津波式GAlfa"
        Me.Txt津波式GAlfa.Size = New System.Drawing.Size(80, 22)
        Me.Txt津波式GAlfa.TabIndex = 1
        Me.Txt津波式GAlfa.Tag = "0.00"
        Me.Txt津波式GAlfa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label545
        '
        Me.Label545.AutoSize = True
        Me.Label545.Location = New System.Drawing.Point(10, 55)
        Me.Label545.Name = "Label545"
        Me.Label545.Size = New System.Drawing.Size(130, 15)
        Me.Label545.Text = "基点の地盤高 (m)"
        '
        'Txt津波式G地盤高
        '
        Me.Txt津波式G地盤高.Location = New System.Drawing.Point(180, 52)
        Me.Txt津波式G地盤高.Name = "Txt津波式G地盤高"
        Me.Txt津波式G地盤高.Size = New System.Drawing.Size(80, 22)
        Me.Txt津波式G地盤高.TabIndex = 3
        Me.Txt津波式G地盤高.Tag = "0.000"
        Me.Txt津波式G地盤高.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel揚圧力
        '
        Me.Panel揚圧力.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel揚圧力.Controls.Add(Me.Label546)
        Me.Panel揚圧力.Controls.Add(Me.BtnH7)
        Me.Panel揚圧力.Controls.Add(Me.Panel揚圧力連動)
        Me.Panel揚圧力.Controls.Add(Me.Btn前趾点編集)
        Me.Panel揚圧力.Controls.Add(Me.Btn後趾点編集)
        Me.Panel揚圧力.Controls.Add(Me.Group揚圧力低減)
        Me.Panel揚圧力.Controls.Add(Me.Label揚圧力算定方式)
        Me.Panel揚圧力.Controls.Add(Me.AeC_GRID揚圧力)
        Me.Panel揚圧力.Location = New System.Drawing.Point(960, 0)
        Me.Panel揚圧力.Name = "Panel揚圧力"
        Me.Panel揚圧力.Size = New System.Drawing.Size(300, 640)
        Me.Panel揚圧力.TabIndex = 0
        '
        'Label546
        '
        Me.Label546.AutoSize = True
        Me.Label546.Location = New System.Drawing.Point(8, 11)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(39, 15)
        Me.Label546.Text = "揚圧力"
        '
        'BtnH7
        '
        Me.BtnH7.Location = New System.Drawing.Point(266, 4)
        Me.BtnH7.Name = "BtnH7"
        Me.BtnH7.Size = New System.Drawing.Size(26, 24)
        Me.BtnH7.TabIndex = 1
        Me.BtnH7.Text = "?"
        Me.BtnH7.UseVisualStyleBackColor = True
        '
        'Panel揚圧力連動
        '
        Me.Panel揚圧力連動.Controls.Add(Me.Radio連動0)
        Me.Panel揚圧力連動.Controls.Add(Me.Radio連動1)
        Me.Panel揚圧力連動.Location = New System.Drawing.Point(8, 36)
        Me.Panel揚圧力連動.Name = "Panel揚圧力連動"
        Me.Panel揚圧力連動.Size = New System.Drawing.Size(280, 52)
        Me.Panel揚圧力連動.TabIndex = 2
        '
        'Radio連動0
        '
        Me.Radio連動0.Location = New System.Drawing.Point(0, 0)
        Me.Radio連動0.Name = "Radio連動0"
        Me.Radio連動0.Size = New System.Drawing.Size(270, 22)
        Me.Radio連動0.TabIndex = 0
        Me.Radio連動0.TabStop = True
        Me.Radio連動0.Text = "趾点を壁体と連動する"
        Me.Radio連動0.UseVisualStyleBackColor = True
        '
        'Radio連動1
        '
        Me.Radio連動1.Location = New System.Drawing.Point(0, 26)
        Me.Radio連動1.Name = "Radio連動1"
        Me.Radio連動1.Size = New System.Drawing.Size(270, 22)
        Me.Radio連動1.TabIndex = 1
        Me.Radio連動1.TabStop = True
        Me.Radio連動1.Text = "趾点を個別に編集する"
        Me.Radio連動1.UseVisualStyleBackColor = True
        '
        'Btn前趾点編集
        '
        Me.Btn前趾点編集.Location = New System.Drawing.Point(8, 96)
        Me.Btn前趾点編集.Name = "Btn前趾点編集"
        Me.Btn前趾点編集.Size = New System.Drawing.Size(130, 28)
        Me.Btn前趾点編集.TabIndex = 3
        Me.Btn前趾点編集.Text = "前趾点編集"
        Me.Btn前趾点編集.UseVisualStyleBackColor = True
        '
        'Btn後趾点編集
        '
        Me.Btn後趾点編集.Location = New System.Drawing.Point(150, 96)
        Me.Btn後趾点編集.Name = "Btn後趾点編集"
        Me.Btn後趾点編集.Size = New System.Drawing.Size(130, 28)
        Me.Btn後趾点編集.TabIndex = 4
        Me.Btn後趾点編集.Text = "後趾点編集"
        Me.Btn後趾点編集.UseVisualStyleBackColor = True
        '
        'Group揚圧力低減
        '
        Me.Group揚圧力低減.Controls.Add(Me.RadioYoTeigenOff)
        Me.Group揚圧力低減.Controls.Add(Me.RadioYoTeigenOn)
        Me.Group揚圧力低減.Controls.Add(Me.Label547)
        Me.Group揚圧力低減.Controls.Add(Me.TxtYoTeigenN)
        Me.Group揚圧力低減.Location = New System.Drawing.Point(8, 136)
        Me.Group揚圧力低減.Name = "Group揚圧力低減"
        Me.Group揚圧力低減.Size = New System.Drawing.Size(280, 108)
        Me.Group揚圧力低減.TabIndex = 5
        Me.Group揚圧力低減.Text = "揚圧力の低減"
        '
        'RadioYoTeigenOff
        '
        Me.RadioYoTeigenOff.Location = New System.Drawing.Point(10, 22)
        Me.RadioYoTeigenOff.Name = "RadioYoTeigenOff"
        Me.RadioYoTeigenOff.Size = New System.Drawing.Size(200, 22)
        Me.RadioYoTeigenOff.TabIndex = 0
        Me.RadioYoTeigenOff.TabStop = True
        Me.RadioYoTeigenOff.Text = "低減しない"
        Me.RadioYoTeigenOff.UseVisualStyleBackColor = True
        '
        'RadioYoTeigenOn
        '
        Me.RadioYoTeigenOn.Location = New System.Drawing.Point(10, 46)
        Me.RadioYoTeigenOn.Name = "RadioYoTeigenOn"
        Me.RadioYoTeigenOn.Size = New System.Drawing.Size(200, 22)
        Me.RadioYoTeigenOn.TabIndex = 1
        Me.RadioYoTeigenOn.TabStop = True
        Me.RadioYoTeigenOn.Text = "低減する"
        Me.RadioYoTeigenOn.UseVisualStyleBackColor = True
        '
        'Label547
        '
        Me.Label547.AutoSize = True
        Me.Label547.Location = New System.Drawing.Point(30, 79)
        Me.Label547.Name = "Label547"
        Me.Label547.Size = New System.Drawing.Size(52, 15)
        Me.Label547.Text = "低減係数"
        '
        'TxtYoTeigenN
        '
        Me.TxtYoTeigenN.Location = New System.Drawing.Point(150, 76)
        Me.TxtYoTeigenN.Name = "TxtYoTeigenN"
        Me.TxtYoTeigenN.Size = New System.Drawing.Size(80, 22)
        Me.TxtYoTeigenN.TabIndex = 3
        Me.TxtYoTeigenN.Tag = "0.0"
        Me.TxtYoTeigenN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label揚圧力算定方式
        '
        Me.Label揚圧力算定方式.AutoSize = True
        Me.Label揚圧力算定方式.Location = New System.Drawing.Point(8, 256)
        Me.Label揚圧力算定方式.Name = "Label揚圧力算定方式"
        Me.Label揚圧力算定方式.Size = New System.Drawing.Size(200, 15)
        Me.Label揚圧力算定方式.Text = "算定方式・揚圧力(kN/m2)"
        '
        'AeC_GRID揚圧力
        '
        Me.AeC_GRID揚圧力.AllowUserToAddRows = False
        Me.AeC_GRID揚圧力.AllowUserToDeleteRows = False
        Me.AeC_GRID揚圧力.AllowUserToResizeColumns = False
        Me.AeC_GRID揚圧力.AllowUserToResizeRows = False
        Me.AeC_GRID揚圧力.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID揚圧力.Location = New System.Drawing.Point(8, 276)
        Me.AeC_GRID揚圧力.Name = "AeC_GRID揚圧力"
        Me.AeC_GRID揚圧力.Size = New System.Drawing.Size(280, 270)
        Me.AeC_GRID揚圧力.TabIndex = 6
        '
        'BtnH8
        '
        Me.BtnH8.Location = New System.Drawing.Point(1230, 6)
        Me.BtnH8.Name = "BtnH8"
        Me.BtnH8.Size = New System.Drawing.Size(26, 24)
        Me.BtnH8.TabIndex = 0
        Me.BtnH8.Text = "?"
        Me.BtnH8.UseVisualStyleBackColor = True
        '
        'Group動水圧地盤高
        '
        Me.Group動水圧地盤高.Controls.Add(Me.RadioJibanHSw0)
        Me.Group動水圧地盤高.Controls.Add(Me.Label135)
        Me.Group動水圧地盤高.Controls.Add(Me.RadioJibanHSw1)
        Me.Group動水圧地盤高.Controls.Add(Me.TxtJibanHValue)
        Me.Group動水圧地盤高.Location = New System.Drawing.Point(10, 10)
        Me.Group動水圧地盤高.Name = "Group動水圧地盤高"
        Me.Group動水圧地盤高.Size = New System.Drawing.Size(400, 96)
        Me.Group動水圧地盤高.TabIndex = 1
        Me.Group動水圧地盤高.Text = "地盤高"
        '
        'RadioJibanHSw0
        '
        Me.RadioJibanHSw0.Location = New System.Drawing.Point(10, 24)
        Me.RadioJibanHSw0.Name = "RadioJibanHSw0"
        Me.RadioJibanHSw0.Size = New System.Drawing.Size(110, 22)
        Me.RadioJibanHSw0.TabIndex = 0
        Me.RadioJibanHSw0.TabStop = True
        Me.RadioJibanHSw0.Text = "設置高"
        Me.RadioJibanHSw0.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Location = New System.Drawing.Point(150, 24)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(110, 22)
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label135.Text = "--- m"
        '
        'RadioJibanHSw1
        '
        Me.RadioJibanHSw1.Location = New System.Drawing.Point(10, 56)
        Me.RadioJibanHSw1.Name = "RadioJibanHSw1"
        Me.RadioJibanHSw1.Size = New System.Drawing.Size(110, 22)
        Me.RadioJibanHSw1.TabIndex = 2
        Me.RadioJibanHSw1.TabStop = True
        Me.RadioJibanHSw1.Text = "入力"
        Me.RadioJibanHSw1.UseVisualStyleBackColor = True
        '
        'TxtJibanHValue
        '
        Me.TxtJibanHValue.Location = New System.Drawing.Point(150, 56)
        Me.TxtJibanHValue.Name = "TxtJibanHValue"
        Me.TxtJibanHValue.Size = New System.Drawing.Size(110, 22)
        Me.TxtJibanHValue.TabIndex = 3
        Me.TxtJibanHValue.Tag = "0.000"
        Me.TxtJibanHValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Group動水圧作用面
        '
        Me.Group動水圧作用面.Controls.Add(Me.RadioDosSayouMenSw1)
        Me.Group動水圧作用面.Controls.Add(Me.RadioDosSayouMenSw2)
        Me.Group動水圧作用面.Location = New System.Drawing.Point(10, 114)
        Me.Group動水圧作用面.Name = "Group動水圧作用面"
        Me.Group動水圧作用面.Size = New System.Drawing.Size(400, 84)
        Me.Group動水圧作用面.TabIndex = 2
        Me.Group動水圧作用面.Text = "作用面"
        '
        'RadioDosSayouMenSw1
        '
        Me.RadioDosSayouMenSw1.Location = New System.Drawing.Point(10, 24)
        Me.RadioDosSayouMenSw1.Name = "RadioDosSayouMenSw1"
        Me.RadioDosSayouMenSw1.Size = New System.Drawing.Size(200, 22)
        Me.RadioDosSayouMenSw1.TabIndex = 0
        Me.RadioDosSayouMenSw1.TabStop = True
        Me.RadioDosSayouMenSw1.Text = "片面(海側)"
        Me.RadioDosSayouMenSw1.UseVisualStyleBackColor = True
        '
        'RadioDosSayouMenSw2
        '
        Me.RadioDosSayouMenSw2.Location = New System.Drawing.Point(10, 50)
        Me.RadioDosSayouMenSw2.Name = "RadioDosSayouMenSw2"
        Me.RadioDosSayouMenSw2.Size = New System.Drawing.Size(200, 22)
        Me.RadioDosSayouMenSw2.TabIndex = 1
        Me.RadioDosSayouMenSw2.TabStop = True
        Me.RadioDosSayouMenSw2.Text = "両面"
        Me.RadioDosSayouMenSw2.UseVisualStyleBackColor = True
        '
        'Group動水圧範囲
        '
        Me.Group動水圧範囲.Controls.Add(Me.Panel動水圧上限)
        Me.Group動水圧範囲.Controls.Add(Me.Panel動水圧下限)
        Me.Group動水圧範囲.Location = New System.Drawing.Point(10, 206)
        Me.Group動水圧範囲.Name = "Group動水圧範囲"
        Me.Group動水圧範囲.Size = New System.Drawing.Size(400, 150)
        Me.Group動水圧範囲.TabIndex = 3
        Me.Group動水圧範囲.Text = "動水圧の作用範囲"
        '
        'Panel動水圧上限
        '
        Me.Panel動水圧上限.Controls.Add(Me.Label548)
        Me.Panel動水圧上限.Controls.Add(Me.RadioHanniDos_JogenSw0)
        Me.Panel動水圧上限.Controls.Add(Me.Lbl動水圧上限高自動)
        Me.Panel動水圧上限.Controls.Add(Me.RadioHanniDos_JogenSw1)
        Me.Panel動水圧上限.Controls.Add(Me.TxtHanniDos_JogenHM)
        Me.Panel動水圧上限.Location = New System.Drawing.Point(8, 22)
        Me.Panel動水圧上限.Name = "Panel動水圧上限"
        Me.Panel動水圧上限.Size = New System.Drawing.Size(270, 58)
        Me.Panel動水圧上限.TabIndex = 0
        '
        'Label548
        '
        Me.Label548.AutoSize = True
        Me.Label548.Location = New System.Drawing.Point(0, 4)
        Me.Label548.Name = "Label548"
        Me.Label548.Size = New System.Drawing.Size(26, 15)
        Me.Label548.Text = "上限"
        '
        'RadioHanniDos_JogenSw0
        '
        Me.RadioHanniDos_JogenSw0.Location = New System.Drawing.Point(44, 0)
        Me.RadioHanniDos_JogenSw0.Name = "RadioHanniDos_JogenSw0"
        Me.RadioHanniDos_JogenSw0.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniDos_JogenSw0.TabIndex = 1
        Me.RadioHanniDos_JogenSw0.TabStop = True
        Me.RadioHanniDos_JogenSw0.Text = "天端高"
        Me.RadioHanniDos_JogenSw0.UseVisualStyleBackColor = True
        '
        'Lbl動水圧上限高自動
        '
        Me.Lbl動水圧上限高自動.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl動水圧上限高自動.Location = New System.Drawing.Point(140, 0)
        Me.Lbl動水圧上限高自動.Name = "Lbl動水圧上限高自動"
        Me.Lbl動水圧上限高自動.Size = New System.Drawing.Size(110, 22)
        Me.Lbl動水圧上限高自動.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl動水圧上限高自動.Text = "--- m"
        '
        'RadioHanniDos_JogenSw1
        '
        Me.RadioHanniDos_JogenSw1.Location = New System.Drawing.Point(44, 30)
        Me.RadioHanniDos_JogenSw1.Name = "RadioHanniDos_JogenSw1"
        Me.RadioHanniDos_JogenSw1.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniDos_JogenSw1.TabIndex = 3
        Me.RadioHanniDos_JogenSw1.TabStop = True
        Me.RadioHanniDos_JogenSw1.Text = "入力"
        Me.RadioHanniDos_JogenSw1.UseVisualStyleBackColor = True
        '
        'TxtHanniDos_JogenHM
        '
        Me.TxtHanniDos_JogenHM.Location = New System.Drawing.Point(140, 30)
        Me.TxtHanniDos_JogenHM.Name = "TxtHanniDos_JogenHM"
        Me.TxtHanniDos_JogenHM.Size = New System.Drawing.Size(110, 22)
        Me.TxtHanniDos_JogenHM.TabIndex = 4
        Me.TxtHanniDos_JogenHM.Tag = "0.000"
        Me.TxtHanniDos_JogenHM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel動水圧下限
        '
        Me.Panel動水圧下限.Controls.Add(Me.Label549)
        Me.Panel動水圧下限.Controls.Add(Me.RadioHanniDos_KagenSw0)
        Me.Panel動水圧下限.Controls.Add(Me.Lbl動水圧下限高自動)
        Me.Panel動水圧下限.Controls.Add(Me.RadioHanniDos_KagenSw1)
        Me.Panel動水圧下限.Controls.Add(Me.TxtHanniDos_KagenHM)
        Me.Panel動水圧下限.Location = New System.Drawing.Point(8, 84)
        Me.Panel動水圧下限.Name = "Panel動水圧下限"
        Me.Panel動水圧下限.Size = New System.Drawing.Size(270, 58)
        Me.Panel動水圧下限.TabIndex = 1
        '
        'Label549
        '
        Me.Label549.AutoSize = True
        Me.Label549.Location = New System.Drawing.Point(0, 4)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(26, 15)
        Me.Label549.Text = "下限"
        '
        'RadioHanniDos_KagenSw0
        '
        Me.RadioHanniDos_KagenSw0.Location = New System.Drawing.Point(44, 0)
        Me.RadioHanniDos_KagenSw0.Name = "RadioHanniDos_KagenSw0"
        Me.RadioHanniDos_KagenSw0.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniDos_KagenSw0.TabIndex = 1
        Me.RadioHanniDos_KagenSw0.TabStop = True
        Me.RadioHanniDos_KagenSw0.Text = "設置高"
        Me.RadioHanniDos_KagenSw0.UseVisualStyleBackColor = True
        '
        'Lbl動水圧下限高自動
        '
        Me.Lbl動水圧下限高自動.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl動水圧下限高自動.Location = New System.Drawing.Point(140, 0)
        Me.Lbl動水圧下限高自動.Name = "Lbl動水圧下限高自動"
        Me.Lbl動水圧下限高自動.Size = New System.Drawing.Size(110, 22)
        Me.Lbl動水圧下限高自動.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl動水圧下限高自動.Text = "--- m"
        '
        'RadioHanniDos_KagenSw1
        '
        Me.RadioHanniDos_KagenSw1.Location = New System.Drawing.Point(44, 30)
        Me.RadioHanniDos_KagenSw1.Name = "RadioHanniDos_KagenSw1"
        Me.RadioHanniDos_KagenSw1.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniDos_KagenSw1.TabIndex = 3
        Me.RadioHanniDos_KagenSw1.TabStop = True
        Me.RadioHanniDos_KagenSw1.Text = "入力"
        Me.RadioHanniDos_KagenSw1.UseVisualStyleBackColor = True
        '
        'TxtHanniDos_KagenHM
        '
        Me.TxtHanniDos_KagenHM.Location = New System.Drawing.Point(140, 30)
        Me.TxtHanniDos_KagenHM.Name = "TxtHanniDos_KagenHM"
        Me.TxtHanniDos_KagenHM.Size = New System.Drawing.Size(110, 22)
        Me.TxtHanniDos_KagenHM.TabIndex = 4
        Me.TxtHanniDos_KagenHM.Tag = "0.000"
        Me.TxtHanniDos_KagenHM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnH10
        '
        Me.BtnH10.Location = New System.Drawing.Point(1230, 6)
        Me.BtnH10.Name = "BtnH10"
        Me.BtnH10.Size = New System.Drawing.Size(26, 24)
        Me.BtnH10.TabIndex = 0
        Me.BtnH10.Text = "?"
        Me.BtnH10.UseVisualStyleBackColor = True
        '
        'Group静水圧範囲
        '
        Me.Group静水圧範囲.Controls.Add(Me.Panel静水圧上限)
        Me.Group静水圧範囲.Controls.Add(Me.Panel静水圧下限)
        Me.Group静水圧範囲.Location = New System.Drawing.Point(10, 10)
        Me.Group静水圧範囲.Name = "Group静水圧範囲"
        Me.Group静水圧範囲.Size = New System.Drawing.Size(400, 150)
        Me.Group静水圧範囲.TabIndex = 1
        Me.Group静水圧範囲.Text = "静水圧の作用範囲"
        '
        'Panel静水圧上限
        '
        Me.Panel静水圧上限.Controls.Add(Me.Label550)
        Me.Panel静水圧上限.Controls.Add(Me.RadioHanniSes_JogenSw0)
        Me.Panel静水圧上限.Controls.Add(Me.Label302)
        Me.Panel静水圧上限.Controls.Add(Me.RadioHanniSes_JogenSw1)
        Me.Panel静水圧上限.Controls.Add(Me.TxtHanniSes_JogenHM)
        Me.Panel静水圧上限.Location = New System.Drawing.Point(8, 22)
        Me.Panel静水圧上限.Name = "Panel静水圧上限"
        Me.Panel静水圧上限.Size = New System.Drawing.Size(270, 58)
        Me.Panel静水圧上限.TabIndex = 0
        '
        'Label550
        '
        Me.Label550.AutoSize = True
        Me.Label550.Location = New System.Drawing.Point(0, 4)
        Me.Label550.Name = "Label550"
        Me.Label550.Size = New System.Drawing.Size(26, 15)
        Me.Label550.Text = "上限"
        '
        'RadioHanniSes_JogenSw0
        '
        Me.RadioHanniSes_JogenSw0.Location = New System.Drawing.Point(44, 0)
        Me.RadioHanniSes_JogenSw0.Name = "RadioHanniSes_JogenSw0"
        Me.RadioHanniSes_JogenSw0.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniSes_JogenSw0.TabIndex = 1
        Me.RadioHanniSes_JogenSw0.TabStop = True
        Me.RadioHanniSes_JogenSw0.Text = "天端高"
        Me.RadioHanniSes_JogenSw0.UseVisualStyleBackColor = True
        '
        'Label302
        '
        Me.Label302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label302.Location = New System.Drawing.Point(140, 0)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(110, 22)
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label302.Text = "--- m"
        '
        'RadioHanniSes_JogenSw1
        '
        Me.RadioHanniSes_JogenSw1.Location = New System.Drawing.Point(44, 30)
        Me.RadioHanniSes_JogenSw1.Name = "RadioHanniSes_JogenSw1"
        Me.RadioHanniSes_JogenSw1.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniSes_JogenSw1.TabIndex = 3
        Me.RadioHanniSes_JogenSw1.TabStop = True
        Me.RadioHanniSes_JogenSw1.Text = "入力"
        Me.RadioHanniSes_JogenSw1.UseVisualStyleBackColor = True
        '
        'TxtHanniSes_JogenHM
        '
        Me.TxtHanniSes_JogenHM.Location = New System.Drawing.Point(140, 30)
        Me.TxtHanniSes_JogenHM.Name = "TxtHanniSes_JogenHM"
        Me.TxtHanniSes_JogenHM.Size = New System.Drawing.Size(110, 22)
        Me.TxtHanniSes_JogenHM.TabIndex = 4
        Me.TxtHanniSes_JogenHM.Tag = "0.000"
        Me.TxtHanniSes_JogenHM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel静水圧下限
        '
        Me.Panel静水圧下限.Controls.Add(Me.Label551)
        Me.Panel静水圧下限.Controls.Add(Me.RadioHanniSes_KagenSw0)
        Me.Panel静水圧下限.Controls.Add(Me.Label255)
        Me.Panel静水圧下限.Controls.Add(Me.RadioHanniSes_KagenSw1)
        Me.Panel静水圧下限.Controls.Add(Me.TxtHanniSes_KagenHM)
        Me.Panel静水圧下限.Location = New System.Drawing.Point(8, 84)
        Me.Panel静水圧下限.Name = "Panel静水圧下限"
        Me.Panel静水圧下限.Size = New System.Drawing.Size(270, 58)
        Me.Panel静水圧下限.TabIndex = 1
        '
        'Label551
        '
        Me.Label551.AutoSize = True
        Me.Label551.Location = New System.Drawing.Point(0, 4)
        Me.Label551.Name = "Label551"
        Me.Label551.Size = New System.Drawing.Size(26, 15)
        Me.Label551.Text = "下限"
        '
        'RadioHanniSes_KagenSw0
        '
        Me.RadioHanniSes_KagenSw0.Location = New System.Drawing.Point(44, 0)
        Me.RadioHanniSes_KagenSw0.Name = "RadioHanniSes_KagenSw0"
        Me.RadioHanniSes_KagenSw0.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniSes_KagenSw0.TabIndex = 1
        Me.RadioHanniSes_KagenSw0.TabStop = True
        Me.RadioHanniSes_KagenSw0.Text = "設置高"
        Me.RadioHanniSes_KagenSw0.UseVisualStyleBackColor = True
        '
        'Label255
        '
        Me.Label255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label255.Location = New System.Drawing.Point(140, 0)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(110, 22)
        Me.Label255.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label255.Text = "--- m"
        '
        'RadioHanniSes_KagenSw1
        '
        Me.RadioHanniSes_KagenSw1.Location = New System.Drawing.Point(44, 30)
        Me.RadioHanniSes_KagenSw1.Name = "RadioHanniSes_KagenSw1"
        Me.RadioHanniSes_KagenSw1.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniSes_KagenSw1.TabIndex = 3
        Me.RadioHanniSes_KagenSw1.TabStop = True
        Me.RadioHanniSes_KagenSw1.Text = "入力"
        Me.RadioHanniSes_KagenSw1.UseVisualStyleBackColor = True
        '
        'TxtHanniSes_KagenHM
        '
        Me.TxtHanniSes_KagenHM.Location = New System.Drawing.Point(140, 30)
        Me.TxtHanniSes_KagenHM.Name = "TxtHanniSes_KagenHM"
        Me.TxtHanniSes_KagenHM.Size = New System.Drawing.Size(110, 22)
        Me.TxtHanniSes_KagenHM.TabIndex = 4
        Me.TxtHanniSes_KagenHM.Tag = "0.000"
        Me.TxtHanniSes_KagenHM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Group静水圧係数
        '
        Me.Group静水圧係数.Controls.Add(Me.RadioSeiKeisuSw0)
        Me.Group静水圧係数.Controls.Add(Me.RadioSeiKeisuSw1)
        Me.Group静水圧係数.Location = New System.Drawing.Point(10, 168)
        Me.Group静水圧係数.Name = "Group静水圧係数"
        Me.Group静水圧係数.Size = New System.Drawing.Size(400, 84)
        Me.Group静水圧係数.TabIndex = 2
        Me.Group静水圧係数.Text = "静水圧の係数"
        '
        'RadioSeiKeisuSw0
        '
        Me.RadioSeiKeisuSw0.Location = New System.Drawing.Point(10, 24)
        Me.RadioSeiKeisuSw0.Name = "RadioSeiKeisuSw0"
        Me.RadioSeiKeisuSw0.Size = New System.Drawing.Size(200, 22)
        Me.RadioSeiKeisuSw0.TabIndex = 0
        Me.RadioSeiKeisuSw0.TabStop = True
        Me.RadioSeiKeisuSw0.Text = "考慮しない"
        Me.RadioSeiKeisuSw0.UseVisualStyleBackColor = True
        '
        'RadioSeiKeisuSw1
        '
        Me.RadioSeiKeisuSw1.Location = New System.Drawing.Point(10, 50)
        Me.RadioSeiKeisuSw1.Name = "RadioSeiKeisuSw1"
        Me.RadioSeiKeisuSw1.Size = New System.Drawing.Size(200, 22)
        Me.RadioSeiKeisuSw1.TabIndex = 1
        Me.RadioSeiKeisuSw1.TabStop = True
        Me.RadioSeiKeisuSw1.Text = "考慮する"
        Me.RadioSeiKeisuSw1.UseVisualStyleBackColor = True
        '
        'Pic静水圧形状1
        '
        Me.Pic静水圧形状1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic静水圧形状1.Location = New System.Drawing.Point(420, 10)
        Me.Pic静水圧形状1.Name = "Pic静水圧形状1"
        Me.Pic静水圧形状1.Size = New System.Drawing.Size(400, 400)
        Me.Pic静水圧形状1.TabIndex = 3
        '
        'BtnH11
        '
        Me.BtnH11.Location = New System.Drawing.Point(1230, 6)
        Me.BtnH11.Name = "BtnH11"
        Me.BtnH11.Size = New System.Drawing.Size(26, 24)
        Me.BtnH11.TabIndex = 0
        Me.BtnH11.Text = "?"
        Me.BtnH11.UseVisualStyleBackColor = True
        '
        'Panel他外力集中VH行
        '
        Me.Panel他外力集中VH行.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel他外力集中VH行.Controls.Add(Me.Label552)
        Me.Panel他外力集中VH行.Location = New System.Drawing.Point(330, 10)
        Me.Panel他外力集中VH行.Name = "Panel他外力集中VH行"
        Me.Panel他外力集中VH行.Size = New System.Drawing.Size(50, 24)
        Me.Panel他外力集中VH行.TabIndex = 1
        '
        'Label552
        '
        Me.Label552.Location = New System.Drawing.Point(0, 0)
        Me.Label552.Name = "Label552"
        Me.Label552.Size = New System.Drawing.Size(48, 22)
        Me.Label552.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label552.Text = "No"
        '
        'Panel他外力集中VH名称
        '
        Me.Panel他外力集中VH名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel他外力集中VH名称.Controls.Add(Me.Label553)
        Me.Panel他外力集中VH名称.Location = New System.Drawing.Point(379, 10)
        Me.Panel他外力集中VH名称.Name = "Panel他外力集中VH名称"
        Me.Panel他外力集中VH名称.Size = New System.Drawing.Size(161, 24)
        Me.Panel他外力集中VH名称.TabIndex = 2
        '
        'Label553
        '
        Me.Label553.Location = New System.Drawing.Point(0, 0)
        Me.Label553.Name = "Label553"
        Me.Label553.Size = New System.Drawing.Size(159, 22)
        Me.Label553.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label553.Text = "名称"
        '
        'Panel他外力集中VH作用力
        '
        Me.Panel他外力集中VH作用力.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel他外力集中VH作用力.Controls.Add(Me.Label554)
        Me.Panel他外力集中VH作用力.Location = New System.Drawing.Point(539, 10)
        Me.Panel他外力集中VH作用力.Name = "Panel他外力集中VH作用力"
        Me.Panel他外力集中VH作用力.Size = New System.Drawing.Size(91, 24)
        Me.Panel他外力集中VH作用力.TabIndex = 3
        '
        'Label554
        '
        Me.Label554.Location = New System.Drawing.Point(0, 0)
        Me.Label554.Name = "Label554"
        Me.Label554.Size = New System.Drawing.Size(89, 22)
        Me.Label554.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label554.Text = "作用力(kN/m)"
        '
        'Panel555
        '
        Me.Panel555.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel555.Controls.Add(Me.Label556)
        Me.Panel555.Location = New System.Drawing.Point(629, 10)
        Me.Panel555.Name = "Panel555"
        Me.Panel555.Size = New System.Drawing.Size(91, 24)
        Me.Panel555.TabIndex = 4
        '
        'Label556
        '
        Me.Label556.Location = New System.Drawing.Point(0, 0)
        Me.Label556.Name = "Label556"
        Me.Label556.Size = New System.Drawing.Size(89, 22)
        Me.Label556.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label556.Text = "X (m)"
        '
        'Panel557
        '
        Me.Panel557.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel557.Controls.Add(Me.Label558)
        Me.Panel557.Location = New System.Drawing.Point(719, 10)
        Me.Panel557.Name = "Panel557"
        Me.Panel557.Size = New System.Drawing.Size(91, 24)
        Me.Panel557.TabIndex = 5
        '
        'Label558
        '
        Me.Label558.Location = New System.Drawing.Point(0, 0)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(89, 22)
        Me.Label558.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label558.Text = "Y (m)"
        '
        'AeC_GRID他外力集中
        '
        Me.AeC_GRID他外力集中.AllowUserToAddRows = False
        Me.AeC_GRID他外力集中.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力集中.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力集中.AllowUserToResizeRows = False
        Me.AeC_GRID他外力集中.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力集中.Location = New System.Drawing.Point(379, 34)
        Me.AeC_GRID他外力集中.Name = "AeC_GRID他外力集中"
        Me.AeC_GRID他外力集中.Size = New System.Drawing.Size(434, 232)
        Me.AeC_GRID他外力集中.TabIndex = 6
        '
        'Label559
        '
        Me.Label559.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label559.Location = New System.Drawing.Point(330, 34)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(50, 46)
        Me.Label559.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label559.Text = "1"
        '
        'chk他外力集中JsiFlg1
        '
        Me.chk他外力集中JsiFlg1.Location = New System.Drawing.Point(822, 46)
        Me.chk他外力集中JsiFlg1.Name = "chk他外力集中JsiFlg1"
        Me.chk他外力集中JsiFlg1.Size = New System.Drawing.Size(80, 22)
        Me.chk他外力集中JsiFlg1.TabIndex = 8
        Me.chk他外力集中JsiFlg1.Text = "地震時"
        Me.chk他外力集中JsiFlg1.UseVisualStyleBackColor = True
        '
        'Label560
        '
        Me.Label560.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label560.Location = New System.Drawing.Point(330, 80)
        Me.Label560.Name = "Label560"
        Me.Label560.Size = New System.Drawing.Size(50, 46)
        Me.Label560.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label560.Text = "2"
        '
        'chk他外力集中JsiFlg2
        '
        Me.chk他外力集中JsiFlg2.Location = New System.Drawing.Point(822, 92)
        Me.chk他外力集中JsiFlg2.Name = "chk他外力集中JsiFlg2"
        Me.chk他外力集中JsiFlg2.Size = New System.Drawing.Size(80, 22)
        Me.chk他外力集中JsiFlg2.TabIndex = 10
        Me.chk他外力集中JsiFlg2.Text = "地震時"
        Me.chk他外力集中JsiFlg2.UseVisualStyleBackColor = True
        '
        'Label561
        '
        Me.Label561.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label561.Location = New System.Drawing.Point(330, 126)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(50, 46)
        Me.Label561.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label561.Text = "3"
        '
        'chk他外力集中JsiFlg3
        '
        Me.chk他外力集中JsiFlg3.Location = New System.Drawing.Point(822, 138)
        Me.chk他外力集中JsiFlg3.Name = "chk他外力集中JsiFlg3"
        Me.chk他外力集中JsiFlg3.Size = New System.Drawing.Size(80, 22)
        Me.chk他外力集中JsiFlg3.TabIndex = 12
        Me.chk他外力集中JsiFlg3.Text = "地震時"
        Me.chk他外力集中JsiFlg3.UseVisualStyleBackColor = True
        '
        'Label562
        '
        Me.Label562.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label562.Location = New System.Drawing.Point(330, 172)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(50, 46)
        Me.Label562.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label562.Text = "4"
        '
        'chk他外力集中JsiFlg4
        '
        Me.chk他外力集中JsiFlg4.Location = New System.Drawing.Point(822, 184)
        Me.chk他外力集中JsiFlg4.Name = "chk他外力集中JsiFlg4"
        Me.chk他外力集中JsiFlg4.Size = New System.Drawing.Size(80, 22)
        Me.chk他外力集中JsiFlg4.TabIndex = 14
        Me.chk他外力集中JsiFlg4.Text = "地震時"
        Me.chk他外力集中JsiFlg4.UseVisualStyleBackColor = True
        '
        'Label563
        '
        Me.Label563.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label563.Location = New System.Drawing.Point(330, 218)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(50, 46)
        Me.Label563.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label563.Text = "5"
        '
        'chk他外力集中JsiFlg5
        '
        Me.chk他外力集中JsiFlg5.Location = New System.Drawing.Point(822, 230)
        Me.chk他外力集中JsiFlg5.Name = "chk他外力集中JsiFlg5"
        Me.chk他外力集中JsiFlg5.Size = New System.Drawing.Size(80, 22)
        Me.chk他外力集中JsiFlg5.TabIndex = 16
        Me.chk他外力集中JsiFlg5.Text = "地震時"
        Me.chk他外力集中JsiFlg5.UseVisualStyleBackColor = True
        '
        'Btn他外力部分係数H19集中
        '
        Me.Btn他外力部分係数H19集中.Location = New System.Drawing.Point(330, 290)
        Me.Btn他外力部分係数H19集中.Name = "Btn他外力部分係数H19集中"
        Me.Btn他外力部分係数H19集中.Size = New System.Drawing.Size(200, 28)
        Me.Btn他外力部分係数H19集中.TabIndex = 17
        Me.Btn他外力部分係数H19集中.Text = "部分係数(H19)..."
        Me.Btn他外力部分係数H19集中.UseVisualStyleBackColor = True
        '
        'Group他外力分布範囲
        '
        Me.Group他外力分布範囲.Controls.Add(Me.Panel他外力分布上限)
        Me.Group他外力分布範囲.Controls.Add(Me.Panel他外力分布下限)
        Me.Group他外力分布範囲.Location = New System.Drawing.Point(330, 3)
        Me.Group他外力分布範囲.Name = "Group他外力分布範囲"
        Me.Group他外力分布範囲.Size = New System.Drawing.Size(560, 92)
        Me.Group他外力分布範囲.TabIndex = 0
        Me.Group他外力分布範囲.Text = "作用範囲"
        '
        'Panel他外力分布上限
        '
        Me.Panel他外力分布上限.Controls.Add(Me.Label564)
        Me.Panel他外力分布上限.Controls.Add(Me.RadioHanniEtcB_JogenSw0)
        Me.Panel他外力分布上限.Controls.Add(Me.Lbl他分布天端)
        Me.Panel他外力分布上限.Controls.Add(Me.RadioHanniEtcB_JogenSw1)
        Me.Panel他外力分布上限.Controls.Add(Me.TxtHanniEtcB_JogenHM)
        Me.Panel他外力分布上限.Location = New System.Drawing.Point(8, 24)
        Me.Panel他外力分布上限.Name = "Panel他外力分布上限"
        Me.Panel他外力分布上限.Size = New System.Drawing.Size(270, 58)
        Me.Panel他外力分布上限.TabIndex = 0
        '
        'Label564
        '
        Me.Label564.AutoSize = True
        Me.Label564.Location = New System.Drawing.Point(0, 4)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(26, 15)
        Me.Label564.Text = "上限"
        '
        'RadioHanniEtcB_JogenSw0
        '
        Me.RadioHanniEtcB_JogenSw0.Location = New System.Drawing.Point(44, 0)
        Me.RadioHanniEtcB_JogenSw0.Name = "RadioHanniEtcB_JogenSw0"
        Me.RadioHanniEtcB_JogenSw0.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniEtcB_JogenSw0.TabIndex = 1
        Me.RadioHanniEtcB_JogenSw0.TabStop = True
        Me.RadioHanniEtcB_JogenSw0.Text = "天端高"
        Me.RadioHanniEtcB_JogenSw0.UseVisualStyleBackColor = True
        '
        'Lbl他分布天端
        '
        Me.Lbl他分布天端.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl他分布天端.Location = New System.Drawing.Point(140, 0)
        Me.Lbl他分布天端.Name = "Lbl他分布天端"
        Me.Lbl他分布天端.Size = New System.Drawing.Size(110, 22)
        Me.Lbl他分布天端.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl他分布天端.Text = "--- m"
        '
        'RadioHanniEtcB_JogenSw1
        '
        Me.RadioHanniEtcB_JogenSw1.Location = New System.Drawing.Point(44, 30)
        Me.RadioHanniEtcB_JogenSw1.Name = "RadioHanniEtcB_JogenSw1"
        Me.RadioHanniEtcB_JogenSw1.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniEtcB_JogenSw1.TabIndex = 3
        Me.RadioHanniEtcB_JogenSw1.TabStop = True
        Me.RadioHanniEtcB_JogenSw1.Text = "入力"
        Me.RadioHanniEtcB_JogenSw1.UseVisualStyleBackColor = True
        '
        'TxtHanniEtcB_JogenHM
        '
        Me.TxtHanniEtcB_JogenHM.Location = New System.Drawing.Point(140, 30)
        Me.TxtHanniEtcB_JogenHM.Name = "TxtHanniEtcB_JogenHM"
        Me.TxtHanniEtcB_JogenHM.Size = New System.Drawing.Size(110, 22)
        Me.TxtHanniEtcB_JogenHM.TabIndex = 4
        Me.TxtHanniEtcB_JogenHM.Tag = "0.000"
        Me.TxtHanniEtcB_JogenHM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel他外力分布下限
        '
        Me.Panel他外力分布下限.Controls.Add(Me.Label565)
        Me.Panel他外力分布下限.Controls.Add(Me.RadioHanniEtcB_KagenSw0)
        Me.Panel他外力分布下限.Controls.Add(Me.Lbl他分布設置)
        Me.Panel他外力分布下限.Controls.Add(Me.RadioHanniEtcB_KagenSw1)
        Me.Panel他外力分布下限.Controls.Add(Me.TxtHanniEtcB_KagenHM)
        Me.Panel他外力分布下限.Location = New System.Drawing.Point(284, 24)
        Me.Panel他外力分布下限.Name = "Panel他外力分布下限"
        Me.Panel他外力分布下限.Size = New System.Drawing.Size(270, 58)
        Me.Panel他外力分布下限.TabIndex = 1
        '
        'Label565
        '
        Me.Label565.AutoSize = True
        Me.Label565.Location = New System.Drawing.Point(0, 4)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(26, 15)
        Me.Label565.Text = "下限"
        '
        'RadioHanniEtcB_KagenSw0
        '
        Me.RadioHanniEtcB_KagenSw0.Location = New System.Drawing.Point(44, 0)
        Me.RadioHanniEtcB_KagenSw0.Name = "RadioHanniEtcB_KagenSw0"
        Me.RadioHanniEtcB_KagenSw0.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniEtcB_KagenSw0.TabIndex = 1
        Me.RadioHanniEtcB_KagenSw0.TabStop = True
        Me.RadioHanniEtcB_KagenSw0.Text = "設置高"
        Me.RadioHanniEtcB_KagenSw0.UseVisualStyleBackColor = True
        '
        'Lbl他分布設置
        '
        Me.Lbl他分布設置.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl他分布設置.Location = New System.Drawing.Point(140, 0)
        Me.Lbl他分布設置.Name = "Lbl他分布設置"
        Me.Lbl他分布設置.Size = New System.Drawing.Size(110, 22)
        Me.Lbl他分布設置.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbl他分布設置.Text = "--- m"
        '
        'RadioHanniEtcB_KagenSw1
        '
        Me.RadioHanniEtcB_KagenSw1.Location = New System.Drawing.Point(44, 30)
        Me.RadioHanniEtcB_KagenSw1.Name = "RadioHanniEtcB_KagenSw1"
        Me.RadioHanniEtcB_KagenSw1.Size = New System.Drawing.Size(90, 22)
        Me.RadioHanniEtcB_KagenSw1.TabIndex = 3
        Me.RadioHanniEtcB_KagenSw1.TabStop = True
        Me.RadioHanniEtcB_KagenSw1.Text = "入力"
        Me.RadioHanniEtcB_KagenSw1.UseVisualStyleBackColor = True
        '
        'TxtHanniEtcB_KagenHM
        '
        Me.TxtHanniEtcB_KagenHM.Location = New System.Drawing.Point(140, 30)
        Me.TxtHanniEtcB_KagenHM.Name = "TxtHanniEtcB_KagenHM"
        Me.TxtHanniEtcB_KagenHM.Size = New System.Drawing.Size(110, 22)
        Me.TxtHanniEtcB_KagenHM.TabIndex = 4
        Me.TxtHanniEtcB_KagenHM.Tag = "0.000"
        Me.TxtHanniEtcB_KagenHM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布H名称1
        '
        Me.Txt他外力分布H名称1.Location = New System.Drawing.Point(330, 104)
        Me.Txt他外力分布H名称1.Name = "Txt他外力分布H名称1"
        Me.Txt他外力分布H名称1.Size = New System.Drawing.Size(203, 22)
        Me.Txt他外力分布H名称1.TabIndex = 1
        '
        'Panel他外力分布HNo
        '
        Me.Panel他外力分布HNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel他外力分布HNo.Controls.Add(Me.Label566)
        Me.Panel他外力分布HNo.Location = New System.Drawing.Point(330, 130)
        Me.Panel他外力分布HNo.Name = "Panel他外力分布HNo"
        Me.Panel他外力分布HNo.Size = New System.Drawing.Size(41, 24)
        Me.Panel他外力分布HNo.TabIndex = 2
        '
        'Label566
        '
        Me.Label566.Location = New System.Drawing.Point(0, 0)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(39, 22)
        Me.Label566.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label566.Text = "No"
        '
        'Panel他外力分布HY
        '
        Me.Panel他外力分布HY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel他外力分布HY.Controls.Add(Me.Label567)
        Me.Panel他外力分布HY.Location = New System.Drawing.Point(370, 130)
        Me.Panel他外力分布HY.Name = "Panel他外力分布HY"
        Me.Panel他外力分布HY.Size = New System.Drawing.Size(81, 24)
        Me.Panel他外力分布HY.TabIndex = 3
        '
        'Label567
        '
        Me.Label567.Location = New System.Drawing.Point(0, 0)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(79, 22)
        Me.Label567.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label567.Text = "Y (m)"
        '
        'Panel568
        '
        Me.Panel568.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel568.Controls.Add(Me.Label569)
        Me.Panel568.Location = New System.Drawing.Point(450, 130)
        Me.Panel568.Name = "Panel568"
        Me.Panel568.Size = New System.Drawing.Size(83, 24)
        Me.Panel568.TabIndex = 4
        '
        'Label569
        '
        Me.Label569.Location = New System.Drawing.Point(0, 0)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(81, 22)
        Me.Label569.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label569.Text = "P(kN/m2)"
        '
        'AeC_GRID他外力分布1
        '
        Me.AeC_GRID他外力分布1.AllowUserToAddRows = False
        Me.AeC_GRID他外力分布1.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力分布1.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力分布1.AllowUserToResizeRows = False
        Me.AeC_GRID他外力分布1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力分布1.Location = New System.Drawing.Point(330, 154)
        Me.AeC_GRID他外力分布1.Name = "AeC_GRID他外力分布1"
        Me.AeC_GRID他外力分布1.Size = New System.Drawing.Size(203, 233)
        Me.AeC_GRID他外力分布1.TabIndex = 5
        '
        'Txt他外力分布H名称2
        '
        Me.Txt他外力分布H名称2.Location = New System.Drawing.Point(580, 104)
        Me.Txt他外力分布H名称2.Name = "Txt他外力分布H名称2"
        Me.Txt他外力分布H名称2.Size = New System.Drawing.Size(203, 22)
        Me.Txt他外力分布H名称2.TabIndex = 6
        '
        'Panel570
        '
        Me.Panel570.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel570.Controls.Add(Me.Label571)
        Me.Panel570.Location = New System.Drawing.Point(580, 130)
        Me.Panel570.Name = "Panel570"
        Me.Panel570.Size = New System.Drawing.Size(41, 24)
        Me.Panel570.TabIndex = 7
        '
        'Label571
        '
        Me.Label571.Location = New System.Drawing.Point(0, 0)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(39, 22)
        Me.Label571.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label571.Text = "No"
        '
        'Panel572
        '
        Me.Panel572.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel572.Controls.Add(Me.Label573)
        Me.Panel572.Location = New System.Drawing.Point(620, 130)
        Me.Panel572.Name = "Panel572"
        Me.Panel572.Size = New System.Drawing.Size(81, 24)
        Me.Panel572.TabIndex = 8
        '
        'Label573
        '
        Me.Label573.Location = New System.Drawing.Point(0, 0)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(79, 22)
        Me.Label573.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label573.Text = "Y (m)"
        '
        'Panel574
        '
        Me.Panel574.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel574.Controls.Add(Me.Label575)
        Me.Panel574.Location = New System.Drawing.Point(700, 130)
        Me.Panel574.Name = "Panel574"
        Me.Panel574.Size = New System.Drawing.Size(83, 24)
        Me.Panel574.TabIndex = 9
        '
        'Label575
        '
        Me.Label575.Location = New System.Drawing.Point(0, 0)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(81, 22)
        Me.Label575.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label575.Text = "P(kN/m2)"
        '
        'AeC_GRID他外力分布2
        '
        Me.AeC_GRID他外力分布2.AllowUserToAddRows = False
        Me.AeC_GRID他外力分布2.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力分布2.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力分布2.AllowUserToResizeRows = False
        Me.AeC_GRID他外力分布2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力分布2.Location = New System.Drawing.Point(580, 154)
        Me.AeC_GRID他外力分布2.Name = "AeC_GRID他外力分布2"
        Me.AeC_GRID他外力分布2.Size = New System.Drawing.Size(203, 233)
        Me.AeC_GRID他外力分布2.TabIndex = 10
        '
        'Txt他外力分布H名称3
        '
        Me.Txt他外力分布H名称3.Location = New System.Drawing.Point(830, 104)
        Me.Txt他外力分布H名称3.Name = "Txt他外力分布H名称3"
        Me.Txt他外力分布H名称3.Size = New System.Drawing.Size(203, 22)
        Me.Txt他外力分布H名称3.TabIndex = 11
        '
        'Panel576
        '
        Me.Panel576.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel576.Controls.Add(Me.Label577)
        Me.Panel576.Location = New System.Drawing.Point(830, 130)
        Me.Panel576.Name = "Panel576"
        Me.Panel576.Size = New System.Drawing.Size(41, 24)
        Me.Panel576.TabIndex = 12
        '
        'Label577
        '
        Me.Label577.Location = New System.Drawing.Point(0, 0)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(39, 22)
        Me.Label577.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label577.Text = "No"
        '
        'Panel578
        '
        Me.Panel578.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel578.Controls.Add(Me.Label579)
        Me.Panel578.Location = New System.Drawing.Point(870, 130)
        Me.Panel578.Name = "Panel578"
        Me.Panel578.Size = New System.Drawing.Size(81, 24)
        Me.Panel578.TabIndex = 13
        '
        'Label579
        '
        Me.Label579.Location = New System.Drawing.Point(0, 0)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(79, 22)
        Me.Label579.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label579.Text = "Y (m)"
        '
        'Panel580
        '
        Me.Panel580.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel580.Controls.Add(Me.Label581)
        Me.Panel580.Location = New System.Drawing.Point(950, 130)
        Me.Panel580.Name = "Panel580"
        Me.Panel580.Size = New System.Drawing.Size(83, 24)
        Me.Panel580.TabIndex = 14
        '
        'Label581
        '
        Me.Label581.Location = New System.Drawing.Point(0, 0)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(81, 22)
        Me.Label581.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label581.Text = "P(kN/m2)"
        '
        'AeC_GRID他外力分布3
        '
        Me.AeC_GRID他外力分布3.AllowUserToAddRows = False
        Me.AeC_GRID他外力分布3.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力分布3.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力分布3.AllowUserToResizeRows = False
        Me.AeC_GRID他外力分布3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力分布3.Location = New System.Drawing.Point(830, 154)
        Me.AeC_GRID他外力分布3.Name = "AeC_GRID他外力分布3"
        Me.AeC_GRID他外力分布3.Size = New System.Drawing.Size(203, 233)
        Me.AeC_GRID他外力分布3.TabIndex = 15
        '
        'Btn他外力部分係数H19分布H
        '
        Me.Btn他外力部分係数H19分布H.Location = New System.Drawing.Point(330, 400)
        Me.Btn他外力部分係数H19分布H.Name = "Btn他外力部分係数H19分布H"
        Me.Btn他外力部分係数H19分布H.Size = New System.Drawing.Size(200, 28)
        Me.Btn他外力部分係数H19分布H.TabIndex = 16
        Me.Btn他外力部分係数H19分布H.Text = "部分係数(H19)..."
        Me.Btn他外力部分係数H19分布H.UseVisualStyleBackColor = True
        '
        'Label582
        '
        Me.Label582.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label582.Location = New System.Drawing.Point(490, 10)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(120, 22)
        Me.Label582.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label582.Text = "1"
        '
        'Label583
        '
        Me.Label583.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label583.Location = New System.Drawing.Point(620, 10)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(120, 22)
        Me.Label583.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label583.Text = "2"
        '
        'Label584
        '
        Me.Label584.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label584.Location = New System.Drawing.Point(750, 10)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(120, 22)
        Me.Label584.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label584.Text = "3"
        '
        'Label585
        '
        Me.Label585.AutoSize = True
        Me.Label585.Location = New System.Drawing.Point(330, 41)
        Me.Label585.Name = "Label585"
        Me.Label585.Size = New System.Drawing.Size(26, 15)
        Me.Label585.Text = "名称"
        '
        'Txt他外力分布V名称1
        '
        Me.Txt他外力分布V名称1.Location = New System.Drawing.Point(490, 38)
        Me.Txt他外力分布V名称1.Name = "Txt他外力分布V名称1"
        Me.Txt他外力分布V名称1.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布V名称1.TabIndex = 4
        '
        'Txt他外力分布V名称2
        '
        Me.Txt他外力分布V名称2.Location = New System.Drawing.Point(620, 38)
        Me.Txt他外力分布V名称2.Name = "Txt他外力分布V名称2"
        Me.Txt他外力分布V名称2.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布V名称2.TabIndex = 5
        '
        'Txt他外力分布V名称3
        '
        Me.Txt他外力分布V名称3.Location = New System.Drawing.Point(750, 38)
        Me.Txt他外力分布V名称3.Name = "Txt他外力分布V名称3"
        Me.Txt他外力分布V名称3.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布V名称3.TabIndex = 6
        '
        'Label586
        '
        Me.Label586.AutoSize = True
        Me.Label586.Location = New System.Drawing.Point(330, 69)
        Me.Label586.Name = "Label586"
        Me.Label586.Size = New System.Drawing.Size(48, 15)
        Me.Label586.Text = "X1 (m)"
        '
        'Txt他外力分布VX0_1
        '
        Me.Txt他外力分布VX0_1.Location = New System.Drawing.Point(490, 66)
        Me.Txt他外力分布VX0_1.Name = "Txt他外力分布VX0_1"
        Me.Txt他外力分布VX0_1.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VX0_1.TabIndex = 8
        Me.Txt他外力分布VX0_1.Tag = "0.000"
        Me.Txt他外力分布VX0_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VX0_2
        '
        Me.Txt他外力分布VX0_2.Location = New System.Drawing.Point(620, 66)
        Me.Txt他外力分布VX0_2.Name = "Txt他外力分布VX0_2"
        Me.Txt他外力分布VX0_2.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VX0_2.TabIndex = 9
        Me.Txt他外力分布VX0_2.Tag = "0.000"
        Me.Txt他外力分布VX0_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VX0_3
        '
        Me.Txt他外力分布VX0_3.Location = New System.Drawing.Point(750, 66)
        Me.Txt他外力分布VX0_3.Name = "Txt他外力分布VX0_3"
        Me.Txt他外力分布VX0_3.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VX0_3.TabIndex = 10
        Me.Txt他外力分布VX0_3.Tag = "0.000"
        Me.Txt他外力分布VX0_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label587
        '
        Me.Label587.AutoSize = True
        Me.Label587.Location = New System.Drawing.Point(330, 97)
        Me.Label587.Name = "Label587"
        Me.Label587.Size = New System.Drawing.Size(80, 15)
        Me.Label587.Text = "P1 (kN/m2)"
        '
        'Txt他外力分布VP0_1
        '
        Me.Txt他外力分布VP0_1.Location = New System.Drawing.Point(490, 94)
        Me.Txt他外力分布VP0_1.Name = "Txt他外力分布VP0_1"
        Me.Txt他外力分布VP0_1.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VP0_1.TabIndex = 12
        Me.Txt他外力分布VP0_1.Tag = "0.000"
        Me.Txt他外力分布VP0_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VP0_2
        '
        Me.Txt他外力分布VP0_2.Location = New System.Drawing.Point(620, 94)
        Me.Txt他外力分布VP0_2.Name = "Txt他外力分布VP0_2"
        Me.Txt他外力分布VP0_2.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VP0_2.TabIndex = 13
        Me.Txt他外力分布VP0_2.Tag = "0.000"
        Me.Txt他外力分布VP0_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VP0_3
        '
        Me.Txt他外力分布VP0_3.Location = New System.Drawing.Point(750, 94)
        Me.Txt他外力分布VP0_3.Name = "Txt他外力分布VP0_3"
        Me.Txt他外力分布VP0_3.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VP0_3.TabIndex = 14
        Me.Txt他外力分布VP0_3.Tag = "0.000"
        Me.Txt他外力分布VP0_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label588
        '
        Me.Label588.AutoSize = True
        Me.Label588.Location = New System.Drawing.Point(330, 125)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(48, 15)
        Me.Label588.Text = "X2 (m)"
        '
        'Txt他外力分布VX1_1
        '
        Me.Txt他外力分布VX1_1.Location = New System.Drawing.Point(490, 122)
        Me.Txt他外力分布VX1_1.Name = "Txt他外力分布VX1_1"
        Me.Txt他外力分布VX1_1.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VX1_1.TabIndex = 16
        Me.Txt他外力分布VX1_1.Tag = "0.000"
        Me.Txt他外力分布VX1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VX1_2
        '
        Me.Txt他外力分布VX1_2.Location = New System.Drawing.Point(620, 122)
        Me.Txt他外力分布VX1_2.Name = "Txt他外力分布VX1_2"
        Me.Txt他外力分布VX1_2.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VX1_2.TabIndex = 17
        Me.Txt他外力分布VX1_2.Tag = "0.000"
        Me.Txt他外力分布VX1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VX1_3
        '
        Me.Txt他外力分布VX1_3.Location = New System.Drawing.Point(750, 122)
        Me.Txt他外力分布VX1_3.Name = "Txt他外力分布VX1_3"
        Me.Txt他外力分布VX1_3.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VX1_3.TabIndex = 18
        Me.Txt他外力分布VX1_3.Tag = "0.000"
        Me.Txt他外力分布VX1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label589
        '
        Me.Label589.AutoSize = True
        Me.Label589.Location = New System.Drawing.Point(330, 153)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(80, 15)
        Me.Label589.Text = "P2 (kN/m2)"
        '
        'Txt他外力分布VP1_1
        '
        Me.Txt他外力分布VP1_1.Location = New System.Drawing.Point(490, 150)
        Me.Txt他外力分布VP1_1.Name = "Txt他外力分布VP1_1"
        Me.Txt他外力分布VP1_1.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VP1_1.TabIndex = 20
        Me.Txt他外力分布VP1_1.Tag = "0.000"
        Me.Txt他外力分布VP1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VP1_2
        '
        Me.Txt他外力分布VP1_2.Location = New System.Drawing.Point(620, 150)
        Me.Txt他外力分布VP1_2.Name = "Txt他外力分布VP1_2"
        Me.Txt他外力分布VP1_2.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VP1_2.TabIndex = 21
        Me.Txt他外力分布VP1_2.Tag = "0.000"
        Me.Txt他外力分布VP1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VP1_3
        '
        Me.Txt他外力分布VP1_3.Location = New System.Drawing.Point(750, 150)
        Me.Txt他外力分布VP1_3.Name = "Txt他外力分布VP1_3"
        Me.Txt他外力分布VP1_3.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VP1_3.TabIndex = 22
        Me.Txt他外力分布VP1_3.Tag = "0.000"
        Me.Txt他外力分布VP1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label590
        '
        Me.Label590.AutoSize = True
        Me.Label590.Location = New System.Drawing.Point(330, 181)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(40, 15)
        Me.Label590.Text = "Y (m)"
        '
        'Txt他外力分布VY1
        '
        Me.Txt他外力分布VY1.Location = New System.Drawing.Point(490, 178)
        Me.Txt他外力分布VY1.Name = "Txt他外力分布VY1"
        Me.Txt他外力分布VY1.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VY1.TabIndex = 24
        Me.Txt他外力分布VY1.Tag = "0.000"
        Me.Txt他外力分布VY1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VY2
        '
        Me.Txt他外力分布VY2.Location = New System.Drawing.Point(620, 178)
        Me.Txt他外力分布VY2.Name = "Txt他外力分布VY2"
        Me.Txt他外力分布VY2.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VY2.TabIndex = 25
        Me.Txt他外力分布VY2.Tag = "0.000"
        Me.Txt他外力分布VY2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt他外力分布VY3
        '
        Me.Txt他外力分布VY3.Location = New System.Drawing.Point(750, 178)
        Me.Txt他外力分布VY3.Name = "Txt他外力分布VY3"
        Me.Txt他外力分布VY3.Size = New System.Drawing.Size(120, 22)
        Me.Txt他外力分布VY3.TabIndex = 26
        Me.Txt他外力分布VY3.Tag = "0.000"
        Me.Txt他外力分布VY3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk他外力分布V1
        '
        Me.chk他外力分布V1.Location = New System.Drawing.Point(490, 206)
        Me.chk他外力分布V1.Name = "chk他外力分布V1"
        Me.chk他外力分布V1.Size = New System.Drawing.Size(120, 22)
        Me.chk他外力分布V1.TabIndex = 27
        Me.chk他外力分布V1.Text = "地震時"
        Me.chk他外力分布V1.UseVisualStyleBackColor = True
        '
        'chk他外力分布V2
        '
        Me.chk他外力分布V2.Location = New System.Drawing.Point(620, 206)
        Me.chk他外力分布V2.Name = "chk他外力分布V2"
        Me.chk他外力分布V2.Size = New System.Drawing.Size(120, 22)
        Me.chk他外力分布V2.TabIndex = 28
        Me.chk他外力分布V2.Text = "地震時"
        Me.chk他外力分布V2.UseVisualStyleBackColor = True
        '
        'chk他外力分布V3
        '
        Me.chk他外力分布V3.Location = New System.Drawing.Point(750, 206)
        Me.chk他外力分布V3.Name = "chk他外力分布V3"
        Me.chk他外力分布V3.Size = New System.Drawing.Size(120, 22)
        Me.chk他外力分布V3.TabIndex = 29
        Me.chk他外力分布V3.Text = "地震時"
        Me.chk他外力分布V3.UseVisualStyleBackColor = True
        '
        'Btn他外力部分係数H19分布V
        '
        Me.Btn他外力部分係数H19分布V.Location = New System.Drawing.Point(330, 244)
        Me.Btn他外力部分係数H19分布V.Name = "Btn他外力部分係数H19分布V"
        Me.Btn他外力部分係数H19分布V.Size = New System.Drawing.Size(200, 28)
        Me.Btn他外力部分係数H19分布V.TabIndex = 30
        Me.Btn他外力部分係数H19分布V.Text = "部分係数(H19)..."
        Me.Btn他外力部分係数H19分布V.UseVisualStyleBackColor = True
        '
        'Label591
        '
        Me.Label591.AutoSize = True
        Me.Label591.Location = New System.Drawing.Point(330, 15)
        Me.Label591.Name = "Label591"
        Me.Label591.Size = New System.Drawing.Size(26, 15)
        Me.Label591.Text = "名称"
        '
        'Txt他外力杭分布名称
        '
        Me.Txt他外力杭分布名称.Location = New System.Drawing.Point(380, 10)
        Me.Txt他外力杭分布名称.Name = "Txt他外力杭分布名称"
        Me.Txt他外力杭分布名称.Size = New System.Drawing.Size(220, 22)
        Me.Txt他外力杭分布名称.TabIndex = 1
        '
        'Label592
        '
        Me.Label592.AutoSize = True
        Me.Label592.Location = New System.Drawing.Point(620, 15)
        Me.Label592.Name = "Label592"
        Me.Label592.Size = New System.Drawing.Size(364, 15)
        Me.Label592.Text = "各列の作用位置 Y (m) と作用力 P (kN/m2)"
        '
        'Label593
        '
        Me.Label593.AutoSize = True
        Me.Label593.Location = New System.Drawing.Point(330, 45)
        Me.Label593.Name = "Label593"
        Me.Label593.Size = New System.Drawing.Size(39, 15)
        Me.Label593.Text = "1列目"
        '
        'AeC_GRID他外力杭部分1
        '
        Me.AeC_GRID他外力杭部分1.AllowUserToAddRows = False
        Me.AeC_GRID他外力杭部分1.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力杭部分1.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力杭部分1.AllowUserToResizeRows = False
        Me.AeC_GRID他外力杭部分1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力杭部分1.Location = New System.Drawing.Point(330, 66)
        Me.AeC_GRID他外力杭部分1.Name = "AeC_GRID他外力杭部分1"
        Me.AeC_GRID他外力杭部分1.Size = New System.Drawing.Size(203, 233)
        Me.AeC_GRID他外力杭部分1.TabIndex = 4
        '
        'Label594
        '
        Me.Label594.AutoSize = True
        Me.Label594.Location = New System.Drawing.Point(580, 45)
        Me.Label594.Name = "Label594"
        Me.Label594.Size = New System.Drawing.Size(39, 15)
        Me.Label594.Text = "2列目"
        '
        'AeC_GRID他外力杭部分2
        '
        Me.AeC_GRID他外力杭部分2.AllowUserToAddRows = False
        Me.AeC_GRID他外力杭部分2.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力杭部分2.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力杭部分2.AllowUserToResizeRows = False
        Me.AeC_GRID他外力杭部分2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力杭部分2.Location = New System.Drawing.Point(580, 66)
        Me.AeC_GRID他外力杭部分2.Name = "AeC_GRID他外力杭部分2"
        Me.AeC_GRID他外力杭部分2.Size = New System.Drawing.Size(203, 233)
        Me.AeC_GRID他外力杭部分2.TabIndex = 6
        '
        'Label595
        '
        Me.Label595.AutoSize = True
        Me.Label595.Location = New System.Drawing.Point(830, 45)
        Me.Label595.Name = "Label595"
        Me.Label595.Size = New System.Drawing.Size(39, 15)
        Me.Label595.Text = "3列目"
        '
        'AeC_GRID他外力杭部分3
        '
        Me.AeC_GRID他外力杭部分3.AllowUserToAddRows = False
        Me.AeC_GRID他外力杭部分3.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力杭部分3.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力杭部分3.AllowUserToResizeRows = False
        Me.AeC_GRID他外力杭部分3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力杭部分3.Location = New System.Drawing.Point(830, 66)
        Me.AeC_GRID他外力杭部分3.Name = "AeC_GRID他外力杭部分3"
        Me.AeC_GRID他外力杭部分3.Size = New System.Drawing.Size(203, 233)
        Me.AeC_GRID他外力杭部分3.TabIndex = 8
        '
        'Label596
        '
        Me.Label596.AutoSize = True
        Me.Label596.Location = New System.Drawing.Point(330, 335)
        Me.Label596.Name = "Label596"
        Me.Label596.Size = New System.Drawing.Size(39, 15)
        Me.Label596.Text = "4列目"
        '
        'AeC_GRID他外力杭部分4
        '
        Me.AeC_GRID他外力杭部分4.AllowUserToAddRows = False
        Me.AeC_GRID他外力杭部分4.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力杭部分4.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力杭部分4.AllowUserToResizeRows = False
        Me.AeC_GRID他外力杭部分4.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力杭部分4.Location = New System.Drawing.Point(330, 356)
        Me.AeC_GRID他外力杭部分4.Name = "AeC_GRID他外力杭部分4"
        Me.AeC_GRID他外力杭部分4.Size = New System.Drawing.Size(203, 233)
        Me.AeC_GRID他外力杭部分4.TabIndex = 10
        '
        'Label597
        '
        Me.Label597.AutoSize = True
        Me.Label597.Location = New System.Drawing.Point(580, 335)
        Me.Label597.Name = "Label597"
        Me.Label597.Size = New System.Drawing.Size(39, 15)
        Me.Label597.Text = "5列目"
        '
        'AeC_GRID他外力杭部分5
        '
        Me.AeC_GRID他外力杭部分5.AllowUserToAddRows = False
        Me.AeC_GRID他外力杭部分5.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力杭部分5.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力杭部分5.AllowUserToResizeRows = False
        Me.AeC_GRID他外力杭部分5.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力杭部分5.Location = New System.Drawing.Point(580, 356)
        Me.AeC_GRID他外力杭部分5.Name = "AeC_GRID他外力杭部分5"
        Me.AeC_GRID他外力杭部分5.Size = New System.Drawing.Size(203, 233)
        Me.AeC_GRID他外力杭部分5.TabIndex = 12
        '
        'Label598
        '
        Me.Label598.AutoSize = True
        Me.Label598.Location = New System.Drawing.Point(830, 335)
        Me.Label598.Name = "Label598"
        Me.Label598.Size = New System.Drawing.Size(39, 15)
        Me.Label598.Text = "6列目"
        '
        'AeC_GRID他外力杭部分6
        '
        Me.AeC_GRID他外力杭部分6.AllowUserToAddRows = False
        Me.AeC_GRID他外力杭部分6.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力杭部分6.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力杭部分6.AllowUserToResizeRows = False
        Me.AeC_GRID他外力杭部分6.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力杭部分6.Location = New System.Drawing.Point(830, 356)
        Me.AeC_GRID他外力杭部分6.Name = "AeC_GRID他外力杭部分6"
        Me.AeC_GRID他外力杭部分6.Size = New System.Drawing.Size(203, 233)
        Me.AeC_GRID他外力杭部分6.TabIndex = 14
        '
        'frmTab外力諸元
        '
        Me.ClientSize = New System.Drawing.Size(1272, 680)
        Me.Controls.Add(Me.TabControl外力)
        Me.Name = "frmTab外力諸元"
        Me.Text = "外力諸元"
        CType(Me.AeC_GRID他外力杭部分6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力杭部分5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力杭部分4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力杭部分3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力杭部分2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力杭部分1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力分布3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel580.ResumeLayout(False)
        Me.Panel578.ResumeLayout(False)
        Me.Panel576.ResumeLayout(False)
        CType(Me.AeC_GRID他外力分布2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel574.ResumeLayout(False)
        Me.Panel572.ResumeLayout(False)
        Me.Panel570.ResumeLayout(False)
        CType(Me.AeC_GRID他外力分布1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel568.ResumeLayout(False)
        Me.Panel他外力分布HY.ResumeLayout(False)
        Me.Panel他外力分布HNo.ResumeLayout(False)
        Me.Panel他外力分布下限.ResumeLayout(False)
        Me.Panel他外力分布上限.ResumeLayout(False)
        Me.Group他外力分布範囲.ResumeLayout(False)
        CType(Me.AeC_GRID他外力集中, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel557.ResumeLayout(False)
        Me.Panel555.ResumeLayout(False)
        Me.Panel他外力集中VH作用力.ResumeLayout(False)
        Me.Panel他外力集中VH名称.ResumeLayout(False)
        Me.Panel他外力集中VH行.ResumeLayout(False)
        CType(Me.Pic静水圧形状1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group静水圧係数.ResumeLayout(False)
        Me.Panel静水圧下限.ResumeLayout(False)
        Me.Panel静水圧上限.ResumeLayout(False)
        Me.Group静水圧範囲.ResumeLayout(False)
        Me.Panel動水圧下限.ResumeLayout(False)
        Me.Panel動水圧上限.ResumeLayout(False)
        Me.Group動水圧範囲.ResumeLayout(False)
        Me.Group動水圧作用面.ResumeLayout(False)
        Me.Group動水圧地盤高.ResumeLayout(False)
        Me.Group揚圧力低減.ResumeLayout(False)
        Me.Panel揚圧力連動.ResumeLayout(False)
        Me.Panel揚圧力.ResumeLayout(False)
        Me.Group津波遡上水深による算定法.ResumeLayout(False)
        Me.Panelフルード数.ResumeLayout(False)
        Me.Groupフルード数による算定法.ResumeLayout(False)
        Me.Group谷本式消波ブロック被覆堤.ResumeLayout(False)
        Me.Group水工研提案式.ResumeLayout(False)
        Me.Group静水圧差による算定式.ResumeLayout(False)
        Me.Panel入射津波高.ResumeLayout(False)
        Me.Group谷本式_修正谷本式.ResumeLayout(False)
        Me.Group衝撃砕波.ResumeLayout(False)
        Me.Panel波圧補正係数.ResumeLayout(False)
        Me.Group波圧式.ResumeLayout(False)
        Me.Group波圧式配置基準.ResumeLayout(False)
        Me.Panel波圧下限.ResumeLayout(False)
        Me.Panel波圧上限.ResumeLayout(False)
        Me.Group波圧範囲.ResumeLayout(False)
        Me.Group波圧式選択.ResumeLayout(False)
        Me.Panel土圧.ResumeLayout(False)
        CType(Me.AeC_GRID他外力集中分布検討ケース, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel検討方向.ResumeLayout(False)
        Me.Panel名称.ResumeLayout(False)
        Me.Panel検討.ResumeLayout(False)
        Me.PanelNo1.ResumeLayout(False)
        Me.Panel検討No選択共通部.ResumeLayout(False)
        Me.TabPage他外力杭分布.ResumeLayout(False)
        Me.TabPage他外力分布V.ResumeLayout(False)
        Me.TabPage他外力分布H.ResumeLayout(False)
        Me.TabPage他外力集中.ResumeLayout(False)
        Me.TabPage静水圧.ResumeLayout(False)
        Me.TabPage動水圧.ResumeLayout(False)
        Me.TabPage揚圧力.ResumeLayout(False)
        Me.TabPage波圧.ResumeLayout(False)
        Me.TabPage土圧.ResumeLayout(False)
        Me.TabControl外力.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl外力 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage土圧 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage波圧 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage揚圧力 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage動水圧 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage静水圧 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage他外力集中 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage他外力分布H As System.Windows.Forms.TabPage
    Friend WithEvents TabPage他外力分布V As System.Windows.Forms.TabPage
    Friend WithEvents TabPage他外力杭分布 As System.Windows.Forms.TabPage
    Friend WithEvents Panel検討No選択共通部 As System.Windows.Forms.Panel
    Friend WithEvents PanelNo1 As System.Windows.Forms.Panel
    Friend WithEvents Label501 As System.Windows.Forms.Label
    Friend WithEvents Panel検討 As System.Windows.Forms.Panel
    Friend WithEvents Label502 As System.Windows.Forms.Label
    Friend WithEvents Panel名称 As System.Windows.Forms.Panel
    Friend WithEvents Label503 As System.Windows.Forms.Label
    Friend WithEvents Panel検討方向 As System.Windows.Forms.Panel
    Friend WithEvents Label504 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力集中分布検討ケース As WindowsApplication1.AEC_GRID
    Friend WithEvents Radio共通検討No1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio共通検討No2 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio共通検討No3 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio共通検討No4 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio共通検討No5 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio共通検討No6 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio共通検討No7 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio共通検討No8 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio共通検討No9 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio共通検討No10 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl選択中検討No As System.Windows.Forms.Label
    Friend WithEvents Panel土圧 As System.Windows.Forms.Panel
    Friend WithEvents Label505 As System.Windows.Forms.Label
    Friend WithEvents BtnH5 As System.Windows.Forms.Button
    Friend WithEvents Label506 As System.Windows.Forms.Label
    Friend WithEvents Label507 As System.Windows.Forms.Label
    Friend WithEvents Label508 As System.Windows.Forms.Label
    Friend WithEvents LblβU As System.Windows.Forms.Label
    Friend WithEvents Label509 As System.Windows.Forms.Label
    Friend WithEvents LblβR As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents LblΦU As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents LblΦR As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents LblΦ下U As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents LblΦ下R As System.Windows.Forms.Label
    Friend WithEvents Lblδ主Uタイトル As System.Windows.Forms.Label
    Friend WithEvents LblδU As System.Windows.Forms.Label
    Friend WithEvents Lblδ主Rタイトル As System.Windows.Forms.Label
    Friend WithEvents LblδR As System.Windows.Forms.Label
    Friend WithEvents Lblδ受Uタイトル As System.Windows.Forms.Label
    Friend WithEvents Lblδ受U As System.Windows.Forms.Label
    Friend WithEvents Lblδ受Rタイトル As System.Windows.Forms.Label
    Friend WithEvents Lblδ受R As System.Windows.Forms.Label
    Friend WithEvents Label510 As System.Windows.Forms.Label
    Friend WithEvents LblωU As System.Windows.Forms.Label
    Friend WithEvents Label511 As System.Windows.Forms.Label
    Friend WithEvents LblωR As System.Windows.Forms.Label
    Friend WithEvents Btn土圧詳細 As System.Windows.Forms.Button
    Friend WithEvents Btn土圧作用点海側 As System.Windows.Forms.Button
    Friend WithEvents Btn土圧作用点陸側 As System.Windows.Forms.Button
    Friend WithEvents Btn作用点編集海 As System.Windows.Forms.Button
    Friend WithEvents Btn作用点編集陸 As System.Windows.Forms.Button
    Friend WithEvents Group波圧式選択 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio波圧重複波 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio波圧砕波 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio波圧合田式港湾 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio波圧合田式漁港 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio津波谷本式 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio津波修正谷本式 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio津波静水圧差による算定式 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio水工研提案式 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio谷本式消波ブロック被覆堤 As System.Windows.Forms.RadioButton
    Friend WithEvents Radioフルード数による算定法 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio津波遡上水深による算定法 As System.Windows.Forms.RadioButton
    Friend WithEvents Group波圧範囲 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel波圧上限 As System.Windows.Forms.Panel
    Friend WithEvents Label512 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniHa_JogenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniHa_JogenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents Panel波圧下限 As System.Windows.Forms.Panel
    Friend WithEvents Label513 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniDo_KagenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniDo_KagenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents BtnH6 As System.Windows.Forms.Button
    Friend WithEvents Group波圧式配置基準 As System.Windows.Forms.GroupBox
    Friend WithEvents Group波圧式 As System.Windows.Forms.GroupBox
    Friend WithEvents Label514 As System.Windows.Forms.Label
    Friend WithEvents TxtHD As System.Windows.Forms.TextBox
    Friend WithEvents Label515 As System.Windows.Forms.Label
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents Label516 As System.Windows.Forms.Label
    Friend WithEvents TxtL As System.Windows.Forms.TextBox
    Friend WithEvents Label517 As System.Windows.Forms.Label
    Friend WithEvents txtβ1 As System.Windows.Forms.TextBox
    Friend WithEvents Label518 As System.Windows.Forms.Label
    Friend WithEvents Txtβ2 As System.Windows.Forms.TextBox
    Friend WithEvents Label519 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label520 As System.Windows.Forms.Label
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents Label521 As System.Windows.Forms.Label
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents Label522 As System.Windows.Forms.Label
    Friend WithEvents TxtAlfa波圧 As System.Windows.Forms.TextBox
    Friend WithEvents Panel波圧補正係数 As System.Windows.Forms.Panel
    Friend WithEvents Label523 As System.Windows.Forms.Label
    Friend WithEvents RadioRmdSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioRmdSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioRmdSw2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label524 As System.Windows.Forms.Label
    Friend WithEvents txtRmd0 As System.Windows.Forms.TextBox
    Friend WithEvents Label525 As System.Windows.Forms.Label
    Friend WithEvents txtRmd1 As System.Windows.Forms.TextBox
    Friend WithEvents Label526 As System.Windows.Forms.Label
    Friend WithEvents txtRmd2 As System.Windows.Forms.TextBox
    Friend WithEvents Label527 As System.Windows.Forms.Label
    Friend WithEvents txtRmd3 As System.Windows.Forms.TextBox
    Friend WithEvents LblH0D As System.Windows.Forms.Label
    Friend WithEvents txtH0D As System.Windows.Forms.TextBox
    Friend WithEvents LblHmax As System.Windows.Forms.Label
    Friend WithEvents txtHmax As System.Windows.Forms.TextBox
    Friend WithEvents chk衝撃砕波 As System.Windows.Forms.CheckBox
    Friend WithEvents Group衝撃砕波 As System.Windows.Forms.GroupBox
    Friend WithEvents Label528 As System.Windows.Forms.Label
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents Label529 As System.Windows.Forms.Label
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents Label530 As System.Windows.Forms.Label
    Friend WithEvents TxtL衝撃砕波 As System.Windows.Forms.TextBox
    Friend WithEvents Group谷本式_修正谷本式 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel入射津波高 As System.Windows.Forms.Panel
    Friend WithEvents Label531 As System.Windows.Forms.Label
    Friend WithEvents Txtai As System.Windows.Forms.TextBox
    Friend WithEvents Group静水圧差による算定式 As System.Windows.Forms.GroupBox
    Friend WithEvents Label532 As System.Windows.Forms.Label
    Friend WithEvents TxtAlfaF As System.Windows.Forms.TextBox
    Friend WithEvents Label533 As System.Windows.Forms.Label
    Friend WithEvents TxtAlfaR As System.Windows.Forms.TextBox
    Friend WithEvents Group水工研提案式 As System.Windows.Forms.GroupBox
    Friend WithEvents Label534 As System.Windows.Forms.Label
    Friend WithEvents TxtIitaB As System.Windows.Forms.TextBox
    Friend WithEvents Label535 As System.Windows.Forms.Label
    Friend WithEvents TxtAlfaI As System.Windows.Forms.TextBox
    Friend WithEvents Label536 As System.Windows.Forms.Label
    Friend WithEvents TxtAlfaIB As System.Windows.Forms.TextBox
    Friend WithEvents Group谷本式消波ブロック被覆堤 As System.Windows.Forms.GroupBox
    Friend WithEvents Label537 As System.Windows.Forms.Label
    Friend WithEvents Txtλ消波工 As System.Windows.Forms.TextBox
    Friend WithEvents Groupフルード数による算定法 As System.Windows.Forms.GroupBox
    Friend WithEvents Panelフルード数 As System.Windows.Forms.Panel
    Friend WithEvents Label538 As System.Windows.Forms.Label
    Friend WithEvents RadioFrSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioFrSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioFrSw2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label539 As System.Windows.Forms.Label
    Friend WithEvents TxtUUU As System.Windows.Forms.TextBox
    Friend WithEvents Label540 As System.Windows.Forms.Label
    Friend WithEvents TxtFrInp As System.Windows.Forms.TextBox
    Friend WithEvents Label541 As System.Windows.Forms.Label
    Friend WithEvents TxtFr地盤高 As System.Windows.Forms.TextBox
    Friend WithEvents Label542 As System.Windows.Forms.Label
    Friend WithEvents LblFrCal As System.Windows.Forms.Label
    Friend WithEvents Label543 As System.Windows.Forms.Label
    Friend WithEvents LblIitamax As System.Windows.Forms.Label
    Friend WithEvents Group津波遡上水深による算定法 As System.Windows.Forms.GroupBox
    Friend WithEvents Label544 As System.Windows.Forms.Label
    Friend WithEvents Txt津波式GAlfa As System.Windows.Forms.TextBox
    Friend WithEvents Label545 As System.Windows.Forms.Label
    Friend WithEvents Txt津波式G地盤高 As System.Windows.Forms.TextBox
    Friend WithEvents Panel揚圧力 As System.Windows.Forms.Panel
    Friend WithEvents Label546 As System.Windows.Forms.Label
    Friend WithEvents BtnH7 As System.Windows.Forms.Button
    Friend WithEvents Panel揚圧力連動 As System.Windows.Forms.Panel
    Friend WithEvents Radio連動0 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio連動1 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn前趾点編集 As System.Windows.Forms.Button
    Friend WithEvents Btn後趾点編集 As System.Windows.Forms.Button
    Friend WithEvents Group揚圧力低減 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioYoTeigenOff As System.Windows.Forms.RadioButton
    Friend WithEvents RadioYoTeigenOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label547 As System.Windows.Forms.Label
    Friend WithEvents TxtYoTeigenN As System.Windows.Forms.TextBox
    Friend WithEvents Label揚圧力算定方式 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID揚圧力 As WindowsApplication1.AEC_GRID
    Friend WithEvents BtnH8 As System.Windows.Forms.Button
    Friend WithEvents Group動水圧地盤高 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioJibanHSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents RadioJibanHSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtJibanHValue As System.Windows.Forms.TextBox
    Friend WithEvents Group動水圧作用面 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioDosSayouMenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioDosSayouMenSw2 As System.Windows.Forms.RadioButton
    Friend WithEvents Group動水圧範囲 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel動水圧上限 As System.Windows.Forms.Panel
    Friend WithEvents Label548 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniDos_JogenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl動水圧上限高自動 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniDos_JogenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHanniDos_JogenHM As System.Windows.Forms.TextBox
    Friend WithEvents Panel動水圧下限 As System.Windows.Forms.Panel
    Friend WithEvents Label549 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniDos_KagenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl動水圧下限高自動 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniDos_KagenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHanniDos_KagenHM As System.Windows.Forms.TextBox
    Friend WithEvents BtnH10 As System.Windows.Forms.Button
    Friend WithEvents Group静水圧範囲 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel静水圧上限 As System.Windows.Forms.Panel
    Friend WithEvents Label550 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniSes_JogenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniSes_JogenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHanniSes_JogenHM As System.Windows.Forms.TextBox
    Friend WithEvents Panel静水圧下限 As System.Windows.Forms.Panel
    Friend WithEvents Label551 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniSes_KagenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniSes_KagenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHanniSes_KagenHM As System.Windows.Forms.TextBox
    Friend WithEvents Group静水圧係数 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioSeiKeisuSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSeiKeisuSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents Pic静水圧形状1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnH11 As System.Windows.Forms.Button
    Friend WithEvents Panel他外力集中VH行 As System.Windows.Forms.Panel
    Friend WithEvents Label552 As System.Windows.Forms.Label
    Friend WithEvents Panel他外力集中VH名称 As System.Windows.Forms.Panel
    Friend WithEvents Label553 As System.Windows.Forms.Label
    Friend WithEvents Panel他外力集中VH作用力 As System.Windows.Forms.Panel
    Friend WithEvents Label554 As System.Windows.Forms.Label
    Friend WithEvents Panel555 As System.Windows.Forms.Panel
    Friend WithEvents Label556 As System.Windows.Forms.Label
    Friend WithEvents Panel557 As System.Windows.Forms.Panel
    Friend WithEvents Label558 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力集中 As WindowsApplication1.AEC_GRID
    Friend WithEvents Label559 As System.Windows.Forms.Label
    Friend WithEvents chk他外力集中JsiFlg1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label560 As System.Windows.Forms.Label
    Friend WithEvents chk他外力集中JsiFlg2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label561 As System.Windows.Forms.Label
    Friend WithEvents chk他外力集中JsiFlg3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label562 As System.Windows.Forms.Label
    Friend WithEvents chk他外力集中JsiFlg4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label563 As System.Windows.Forms.Label
    Friend WithEvents chk他外力集中JsiFlg5 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn他外力部分係数H19集中 As System.Windows.Forms.Button
    Friend WithEvents Group他外力分布範囲 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel他外力分布上限 As System.Windows.Forms.Panel
    Friend WithEvents Label564 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniEtcB_JogenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl他分布天端 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniEtcB_JogenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHanniEtcB_JogenHM As System.Windows.Forms.TextBox
    Friend WithEvents Panel他外力分布下限 As System.Windows.Forms.Panel
    Friend WithEvents Label565 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniEtcB_KagenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl他分布設置 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniEtcB_KagenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHanniEtcB_KagenHM As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布H名称1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel他外力分布HNo As System.Windows.Forms.Panel
    Friend WithEvents Label566 As System.Windows.Forms.Label
    Friend WithEvents Panel他外力分布HY As System.Windows.Forms.Panel
    Friend WithEvents Label567 As System.Windows.Forms.Label
    Friend WithEvents Panel568 As System.Windows.Forms.Panel
    Friend WithEvents Label569 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力分布1 As WindowsApplication1.AEC_GRID
    Friend WithEvents Txt他外力分布H名称2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel570 As System.Windows.Forms.Panel
    Friend WithEvents Label571 As System.Windows.Forms.Label
    Friend WithEvents Panel572 As System.Windows.Forms.Panel
    Friend WithEvents Label573 As System.Windows.Forms.Label
    Friend WithEvents Panel574 As System.Windows.Forms.Panel
    Friend WithEvents Label575 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力分布2 As WindowsApplication1.AEC_GRID
    Friend WithEvents Txt他外力分布H名称3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel576 As System.Windows.Forms.Panel
    Friend WithEvents Label577 As System.Windows.Forms.Label
    Friend WithEvents Panel578 As System.Windows.Forms.Panel
    Friend WithEvents Label579 As System.Windows.Forms.Label
    Friend WithEvents Panel580 As System.Windows.Forms.Panel
    Friend WithEvents Label581 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力分布3 As WindowsApplication1.AEC_GRID
    Friend WithEvents Btn他外力部分係数H19分布H As System.Windows.Forms.Button
    Friend WithEvents Label582 As System.Windows.Forms.Label
    Friend WithEvents Label583 As System.Windows.Forms.Label
    Friend WithEvents Label584 As System.Windows.Forms.Label
    Friend WithEvents Label585 As System.Windows.Forms.Label
    Friend WithEvents Txt他外力分布V名称1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布V名称2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布V名称3 As System.Windows.Forms.TextBox
    Friend WithEvents Label586 As System.Windows.Forms.Label
    Friend WithEvents Txt他外力分布VX0_1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VX0_2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VX0_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label587 As System.Windows.Forms.Label
    Friend WithEvents Txt他外力分布VP0_1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VP0_2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VP0_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label588 As System.Windows.Forms.Label
    Friend WithEvents Txt他外力分布VX1_1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VX1_2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VX1_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label589 As System.Windows.Forms.Label
    Friend WithEvents Txt他外力分布VP1_1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VP1_2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VP1_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label590 As System.Windows.Forms.Label
    Friend WithEvents Txt他外力分布VY1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VY2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt他外力分布VY3 As System.Windows.Forms.TextBox
    Friend WithEvents chk他外力分布V1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk他外力分布V2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk他外力分布V3 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn他外力部分係数H19分布V As System.Windows.Forms.Button
    Friend WithEvents Label591 As System.Windows.Forms.Label
    Friend WithEvents Txt他外力杭分布名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label592 As System.Windows.Forms.Label
    Friend WithEvents Label593 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力杭部分1 As WindowsApplication1.AEC_GRID
    Friend WithEvents Label594 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力杭部分2 As WindowsApplication1.AEC_GRID
    Friend WithEvents Label595 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力杭部分3 As WindowsApplication1.AEC_GRID
    Friend WithEvents Label596 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力杭部分4 As WindowsApplication1.AEC_GRID
    Friend WithEvents Label597 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力杭部分5 As WindowsApplication1.AEC_GRID
    Friend WithEvents Label598 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力杭部分6 As WindowsApplication1.AEC_GRID
    Friend WithEvents GardeNia_GRID他外力集中分布検討ケース As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力集中 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力分布1 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力分布2 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力分布3 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力杭部分1 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力杭部分2 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力杭部分3 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力杭部分4 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力杭部分5 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID他外力杭部分6 As WindowsApplication1.GARDENIA_GRID
End Class
