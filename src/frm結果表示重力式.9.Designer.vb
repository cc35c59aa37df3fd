Partial Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    'メモ:  以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm結果表示重力式))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PicKekka = New System.Windows.Forms.PictureBox()
        Me.TabControl計算結果重力式 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PanelBishop = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel名称_S = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.PanelNo1_S = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PanelH_S = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.LblKatuAll = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.lblTenAll = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel94 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel97 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Panel95 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Pnl_Dmy0801 = New System.Windows.Forms.Panel()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Panel111 = New System.Windows.Forms.Panel()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Panel106 = New System.Windows.Forms.Panel()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Panel110 = New System.Windows.Forms.Panel()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Panel108 = New System.Windows.Forms.Panel()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Panel107 = New System.Windows.Forms.Panel()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabPage計算結果荷重図 = New System.Windows.Forms.TabPage()
        Me.Panel拡大等コマンド = New System.Windows.Forms.Panel()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panelグリッド全体 = New System.Windows.Forms.Panel()
        Me.LblPdTeigen = New System.Windows.Forms.Label()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Pnl他外力分布3 = New System.Windows.Forms.Panel()
        Me.Lbl他外力分布3 = New System.Windows.Forms.Label()
        Me.Pnl他外力分布2 = New System.Windows.Forms.Panel()
        Me.Lbl他外力分布2 = New System.Windows.Forms.Label()
        Me.Pnl他外力分布1 = New System.Windows.Forms.Panel()
        Me.Lbl他外力分布1 = New System.Windows.Forms.Label()
        Me.Pnl揚圧力 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中5 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中5 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中4 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中4 = New System.Windows.Forms.Label()
        Me.Pnl受働土圧 = New System.Windows.Forms.Panel()
        Me.Lbl受働土圧 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中3 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中3 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中2 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中2 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Pnl自重 = New System.Windows.Forms.Panel()
        Me.Lbl自重 = New System.Windows.Forms.Label()
        Me.Pnl浮力 = New System.Windows.Forms.Panel()
        Me.Lbl浮力 = New System.Windows.Forms.Label()
        Me.Pnl慣性力 = New System.Windows.Forms.Panel()
        Me.Lbl慣性力 = New System.Windows.Forms.Label()
        Me.Pnl波圧 = New System.Windows.Forms.Panel()
        Me.Lbl波圧 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Pnl主働土圧 = New System.Windows.Forms.Panel()
        Me.Lbl主働土圧 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Pnl静水圧 = New System.Windows.Forms.Panel()
        Me.Lbl静水圧 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中1 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中1 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Pnl動水圧 = New System.Windows.Forms.Panel()
        Me.Lbl動水圧 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Pnl計 = New System.Windows.Forms.Panel()
        Me.Lbl計 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Lbl特性値 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.lblTen1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.LblKatu1 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GardeniaGRID_Bishop = New WindowsApplication1.AEC_GRID()
        Me.GardeNia_GRID10 = New WindowsApplication1.AEC_GRID()
        Me.GardeNia_GRID8 = New WindowsApplication1.AEC_GRID()
        Me.GardeNia_GRID4 = New WindowsApplication1.AEC_GRID()
        Me.GardeNia_GRID各CaseKM = New WindowsApplication1.AEC_GRID()
        Me.GardeNia_GRID1 = New WindowsApplication1.AEC_GRID()
        Me.GardeNia_GRID3 = New WindowsApplication1.AEC_GRID()
        CType(Me.PicKekka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl計算結果重力式.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.PanelBishop.SuspendLayout()
        Me.Panel名称_S.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.PanelNo1_S.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelH_S.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.Panel94.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Pnl_Dmy0801.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.TabPage計算結果荷重図.SuspendLayout()
        Me.Panel拡大等コマンド.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panelグリッド全体.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Pnl他外力分布3.SuspendLayout()
        Me.Pnl他外力分布2.SuspendLayout()
        Me.Pnl他外力分布1.SuspendLayout()
        Me.Pnl揚圧力.SuspendLayout()
        Me.Pnl他外力集中5.SuspendLayout()
        Me.Pnl他外力集中4.SuspendLayout()
        Me.Pnl受働土圧.SuspendLayout()
        Me.Pnl他外力集中3.SuspendLayout()
        Me.Pnl他外力集中2.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Pnl自重.SuspendLayout()
        Me.Pnl浮力.SuspendLayout()
        Me.Pnl慣性力.SuspendLayout()
        Me.Pnl波圧.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Pnl主働土圧.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Pnl静水圧.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Pnl他外力集中1.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Pnl動水圧.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Pnl計.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.GardeniaGRID_Bishop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GardeNia_GRID10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GardeNia_GRID8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GardeNia_GRID4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GardeNia_GRID各CaseKM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GardeNia_GRID1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GardeNia_GRID3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicKekka
        '
        Me.PicKekka.BackColor = System.Drawing.Color.Black
        Me.PicKekka.Location = New System.Drawing.Point(0, 0)
        Me.PicKekka.Name = "PicKekka"
        Me.PicKekka.Size = New System.Drawing.Size(758, 291)
        Me.PicKekka.TabIndex = 0
        Me.PicKekka.TabStop = False
        '
        'TabControl計算結果重力式
        '
        Me.TabControl計算結果重力式.Controls.Add(Me.TabPage3)
        Me.TabControl計算結果重力式.Controls.Add(Me.TabPage計算結果荷重図)
        Me.TabControl計算結果重力式.Location = New System.Drawing.Point(2, 2)
        Me.TabControl計算結果重力式.Name = "TabControl計算結果重力式"
        Me.TabControl計算結果重力式.SelectedIndex = 0
        Me.TabControl計算結果重力式.Size = New System.Drawing.Size(767, 715)
        Me.TabControl計算結果重力式.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.PanelBishop)
        Me.TabPage3.Controls.Add(Me.Panel55)
        Me.TabPage3.Controls.Add(Me.Panel29)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(759, 689)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "一覧"
        '
        'PanelBishop
        '
        Me.PanelBishop.Controls.Add(Me.Button2)
        Me.PanelBishop.Controls.Add(Me.Panel名称_S)
        Me.PanelBishop.Controls.Add(Me.Panel72)
        Me.PanelBishop.Controls.Add(Me.Panel73)
        Me.PanelBishop.Controls.Add(Me.Panel74)
        Me.PanelBishop.Controls.Add(Me.Panel75)
        Me.PanelBishop.Controls.Add(Me.Panel76)
        Me.PanelBishop.Controls.Add(Me.Panel85)
        Me.PanelBishop.Controls.Add(Me.PanelNo1_S)
        Me.PanelBishop.Controls.Add(Me.Panel87)
        Me.PanelBishop.Controls.Add(Me.Panel88)
        Me.PanelBishop.Controls.Add(Me.Panel89)
        Me.PanelBishop.Controls.Add(Me.Panel38)
        Me.PanelBishop.Controls.Add(Me.Panel1)
        Me.PanelBishop.Controls.Add(Me.Panel3)
        Me.PanelBishop.Controls.Add(Me.PanelH_S)
        Me.PanelBishop.Controls.Add(Me.Panel2)
        Me.PanelBishop.Controls.Add(Me.GardeniaGRID_Bishop)
        Me.PanelBishop.Location = New System.Drawing.Point(392, 256)
        Me.PanelBishop.Name = "PanelBishop"
        Me.PanelBishop.Size = New System.Drawing.Size(350, 279)
        Me.PanelBishop.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.AutoSize = True
        Me.Button2.Location = New System.Drawing.Point(194, 241)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(140, 25)
        Me.Button2.TabIndex = 477
        Me.Button2.Text = "Bishopデータ(SDW)作成 "
        Me.ToolTip1.SetToolTip(Me.Button2, "弊社システム「斜面安定検討6」用のデータファイルを作成します")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel名称_S
        '
        Me.Panel名称_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel名称_S.Controls.Add(Me.Label65)
        Me.Panel名称_S.Location = New System.Drawing.Point(21, 21)
        Me.Panel名称_S.Name = "Panel名称_S"
        Me.Panel名称_S.Size = New System.Drawing.Size(133, 20)
        Me.Panel名称_S.TabIndex = 476
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(52, 3)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 12)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "名称"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label45)
        Me.Panel72.Location = New System.Drawing.Point(2, 154)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(20, 20)
        Me.Panel72.TabIndex = 472
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(11, 12)
        Me.Label45.TabIndex = 26
        Me.Label45.Text = "7"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Label47)
        Me.Panel73.Location = New System.Drawing.Point(2, 116)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(20, 20)
        Me.Panel73.TabIndex = 471
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(8, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(11, 12)
        Me.Label47.TabIndex = 24
        Me.Label47.Text = "5"
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label48)
        Me.Panel74.Location = New System.Drawing.Point(2, 192)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(20, 20)
        Me.Panel74.TabIndex = 473
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(8, 3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(11, 12)
        Me.Label48.TabIndex = 25
        Me.Label48.Text = "9"
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Label49)
        Me.Panel75.Location = New System.Drawing.Point(2, 97)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(20, 20)
        Me.Panel75.TabIndex = 470
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(11, 12)
        Me.Label49.TabIndex = 23
        Me.Label49.Text = "4"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label50)
        Me.Panel76.Location = New System.Drawing.Point(2, 173)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(20, 20)
        Me.Panel76.TabIndex = 474
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(11, 12)
        Me.Label50.TabIndex = 24
        Me.Label50.Text = "8"
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label51)
        Me.Panel85.Location = New System.Drawing.Point(2, 135)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(20, 20)
        Me.Panel85.TabIndex = 467
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(8, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(11, 12)
        Me.Label51.TabIndex = 25
        Me.Label51.Text = "6"
        '
        'PanelNo1_S
        '
        Me.PanelNo1_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo1_S.Controls.Add(Me.Label52)
        Me.PanelNo1_S.Location = New System.Drawing.Point(2, 40)
        Me.PanelNo1_S.Name = "PanelNo1_S"
        Me.PanelNo1_S.Size = New System.Drawing.Size(20, 20)
        Me.PanelNo1_S.TabIndex = 466
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(8, 3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(11, 12)
        Me.Label52.TabIndex = 20
        Me.Label52.Text = "1"
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label53)
        Me.Panel87.Location = New System.Drawing.Point(2, 211)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(20, 19)
        Me.Panel87.TabIndex = 475
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(2, 3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(17, 12)
        Me.Label53.TabIndex = 26
        Me.Label53.Text = "10"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label54)
        Me.Panel88.Location = New System.Drawing.Point(2, 78)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(20, 20)
        Me.Panel88.TabIndex = 469
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(11, 12)
        Me.Label54.TabIndex = 22
        Me.Label54.Text = "3"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Label55)
        Me.Panel89.Location = New System.Drawing.Point(2, 59)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(20, 20)
        Me.Panel89.TabIndex = 468
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(8, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(11, 12)
        Me.Label55.TabIndex = 21
        Me.Label55.Text = "2"
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label44)
        Me.Panel38.Location = New System.Drawing.Point(273, 21)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(60, 20)
        Me.Panel38.TabIndex = 464
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(13, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 12)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "2b' (m)"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(20, 39)
        Me.Panel1.TabIndex = 461
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "No"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Location = New System.Drawing.Point(213, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(61, 20)
        Me.Panel3.TabIndex = 463
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(58, 12)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "q (kN/m2)"
        '
        'PanelH_S
        '
        Me.PanelH_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelH_S.Controls.Add(Me.Label46)
        Me.PanelH_S.Location = New System.Drawing.Point(153, 21)
        Me.PanelH_S.Name = "PanelH_S"
        Me.PanelH_S.Size = New System.Drawing.Size(61, 20)
        Me.PanelH_S.TabIndex = 460
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(5, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(54, 12)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "H (kN/m)"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Location = New System.Drawing.Point(21, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(312, 20)
        Me.Panel2.TabIndex = 456
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(262, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "ビショップ法で用いる水平力H、上載荷重q、載荷幅2b'"
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.Panel42)
        Me.Panel55.Controls.Add(Me.Panel41)
        Me.Panel55.Controls.Add(Me.Panel62)
        Me.Panel55.Controls.Add(Me.Panel84)
        Me.Panel55.Controls.Add(Me.Panel63)
        Me.Panel55.Controls.Add(Me.Panel83)
        Me.Panel55.Controls.Add(Me.Panel60)
        Me.Panel55.Controls.Add(Me.Panel82)
        Me.Panel55.Controls.Add(Me.Panel64)
        Me.Panel55.Controls.Add(Me.Panel81)
        Me.Panel55.Controls.Add(Me.Panel59)
        Me.Panel55.Controls.Add(Me.Panel80)
        Me.Panel55.Controls.Add(Me.Panel65)
        Me.Panel55.Controls.Add(Me.Panel79)
        Me.Panel55.Controls.Add(Me.Panel39)
        Me.Panel55.Controls.Add(Me.Panel78)
        Me.Panel55.Controls.Add(Me.Panel58)
        Me.Panel55.Controls.Add(Me.Panel77)
        Me.Panel55.Controls.Add(Me.Panel66)
        Me.Panel55.Controls.Add(Me.Pnl_Dmy0801)
        Me.Panel55.Controls.Add(Me.Panel40)
        Me.Panel55.Controls.Add(Me.Panel112)
        Me.Panel55.Controls.Add(Me.Panel111)
        Me.Panel55.Controls.Add(Me.Panel106)
        Me.Panel55.Controls.Add(Me.Panel110)
        Me.Panel55.Controls.Add(Me.Panel108)
        Me.Panel55.Controls.Add(Me.Panel109)
        Me.Panel55.Controls.Add(Me.GardeNia_GRID10)
        Me.Panel55.Location = New System.Drawing.Point(-40, 8)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(756, 245)
        Me.Panel55.TabIndex = 453
        '
        'Panel42
        '
        Me.Panel42.Location = New System.Drawing.Point(11, 50)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(36, 191)
        Me.Panel42.TabIndex = 452
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label24)
        Me.Panel41.Location = New System.Drawing.Point(47, 12)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(20, 39)
        Me.Panel41.TabIndex = 451
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(0, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 12)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "No"
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label183)
        Me.Panel62.Location = New System.Drawing.Point(47, 164)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(20, 20)
        Me.Panel62.TabIndex = 447
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(8, 3)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(11, 12)
        Me.Label183.TabIndex = 26
        Me.Label183.Text = "7"
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label111)
        Me.Panel84.Location = New System.Drawing.Point(242, 31)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(61, 20)
        Me.Panel84.TabIndex = 362
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(11, 3)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(41, 12)
        Me.Label111.TabIndex = 3
        Me.Label111.Text = "計算値"
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label184)
        Me.Panel63.Location = New System.Drawing.Point(47, 126)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(20, 20)
        Me.Panel63.TabIndex = 446
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(8, 3)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(11, 12)
        Me.Label184.TabIndex = 24
        Me.Label184.Text = "5"
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.LblKatuAll)
        Me.Panel83.Location = New System.Drawing.Point(302, 31)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(45, 20)
        Me.Panel83.TabIndex = 363
        '
        'LblKatuAll
        '
        Me.LblKatuAll.AutoSize = True
        Me.LblKatuAll.Location = New System.Drawing.Point(3, 3)
        Me.LblKatuAll.Name = "LblKatuAll"
        Me.LblKatuAll.Size = New System.Drawing.Size(41, 12)
        Me.LblKatuAll.TabIndex = 3
        Me.LblKatuAll.Text = "安全率"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Label180)
        Me.Panel60.Location = New System.Drawing.Point(47, 202)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(20, 20)
        Me.Panel60.TabIndex = 448
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(8, 3)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(11, 12)
        Me.Label180.TabIndex = 25
        Me.Label180.Text = "9"
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label109)
        Me.Panel82.Location = New System.Drawing.Point(242, 12)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(138, 20)
        Me.Panel82.TabIndex = 364
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(51, 3)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(37, 12)
        Me.Label109.TabIndex = 3
        Me.Label109.Text = "滑　動"
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label185)
        Me.Panel64.Location = New System.Drawing.Point(47, 107)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(20, 20)
        Me.Panel64.TabIndex = 445
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(8, 3)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(11, 12)
        Me.Label185.TabIndex = 23
        Me.Label185.Text = "4"
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label106)
        Me.Panel81.Location = New System.Drawing.Point(346, 31)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(34, 20)
        Me.Panel81.TabIndex = 367
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(3, 3)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(29, 12)
        Me.Label106.TabIndex = 3
        Me.Label106.Text = "判定"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Label179)
        Me.Panel59.Location = New System.Drawing.Point(47, 183)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(20, 20)
        Me.Panel59.TabIndex = 449
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(8, 3)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(11, 12)
        Me.Label179.TabIndex = 24
        Me.Label179.Text = "8"
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Label105)
        Me.Panel80.Location = New System.Drawing.Point(379, 31)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(61, 20)
        Me.Panel80.TabIndex = 368
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(11, 3)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(41, 12)
        Me.Label105.TabIndex = 3
        Me.Label105.Text = "計算値"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label186)
        Me.Panel65.Location = New System.Drawing.Point(47, 145)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(20, 20)
        Me.Panel65.TabIndex = 442
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(8, 3)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(11, 12)
        Me.Label186.TabIndex = 25
        Me.Label186.Text = "6"
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.lblTenAll)
        Me.Panel79.Location = New System.Drawing.Point(439, 31)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(45, 20)
        Me.Panel79.TabIndex = 369
        '
        'lblTenAll
        '
        Me.lblTenAll.AutoSize = True
        Me.lblTenAll.Location = New System.Drawing.Point(3, 3)
        Me.lblTenAll.Name = "lblTenAll"
        Me.lblTenAll.Size = New System.Drawing.Size(41, 12)
        Me.lblTenAll.TabIndex = 3
        Me.lblTenAll.Text = "安全率"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Panel96)
        Me.Panel39.Controls.Add(Me.Panel90)
        Me.Panel39.Controls.Add(Me.Label189)
        Me.Panel39.Controls.Add(Me.Panel91)
        Me.Panel39.Controls.Add(Me.Panel92)
        Me.Panel39.Controls.Add(Me.Panel99)
        Me.Panel39.Controls.Add(Me.Panel93)
        Me.Panel39.Controls.Add(Me.Panel98)
        Me.Panel39.Controls.Add(Me.Panel94)
        Me.Panel39.Controls.Add(Me.Panel97)
        Me.Panel39.Controls.Add(Me.Panel95)
        Me.Panel39.Location = New System.Drawing.Point(47, 50)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(20, 20)
        Me.Panel39.TabIndex = 441
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Label61)
        Me.Panel96.Location = New System.Drawing.Point(-1, -1)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(20, 20)
        Me.Panel96.TabIndex = 476
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(11, 12)
        Me.Label61.TabIndex = 20
        Me.Label61.Text = "1"
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label16)
        Me.Panel90.Location = New System.Drawing.Point(2, 115)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(20, 20)
        Me.Panel90.TabIndex = 482
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(11, 12)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "7"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(8, 3)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(11, 12)
        Me.Label189.TabIndex = 20
        Me.Label189.Text = "1"
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Label56)
        Me.Panel91.Location = New System.Drawing.Point(2, 77)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(20, 20)
        Me.Panel91.TabIndex = 481
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(8, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(11, 12)
        Me.Label56.TabIndex = 24
        Me.Label56.Text = "5"
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Label57)
        Me.Panel92.Location = New System.Drawing.Point(2, 153)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(20, 20)
        Me.Panel92.TabIndex = 483
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(11, 12)
        Me.Label57.TabIndex = 25
        Me.Label57.Text = "9"
        '
        'Panel99
        '
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.Label64)
        Me.Panel99.Location = New System.Drawing.Point(2, 20)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(20, 20)
        Me.Panel99.TabIndex = 478
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(8, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(11, 12)
        Me.Label64.TabIndex = 21
        Me.Label64.Text = "2"
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Label58)
        Me.Panel93.Location = New System.Drawing.Point(2, 58)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(20, 20)
        Me.Panel93.TabIndex = 480
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(11, 12)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "4"
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Label63)
        Me.Panel98.Location = New System.Drawing.Point(2, 39)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(20, 20)
        Me.Panel98.TabIndex = 479
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(8, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(11, 12)
        Me.Label63.TabIndex = 22
        Me.Label63.Text = "3"
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Label59)
        Me.Panel94.Location = New System.Drawing.Point(2, 134)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(20, 20)
        Me.Panel94.TabIndex = 484
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(11, 12)
        Me.Label59.TabIndex = 24
        Me.Label59.Text = "8"
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Label62)
        Me.Panel97.Location = New System.Drawing.Point(2, 172)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(20, 20)
        Me.Panel97.TabIndex = 485
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(2, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(17, 12)
        Me.Label62.TabIndex = 26
        Me.Label62.Text = "10"
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Label60)
        Me.Panel95.Location = New System.Drawing.Point(2, 96)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(20, 20)
        Me.Panel95.TabIndex = 477
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(8, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(11, 12)
        Me.Label60.TabIndex = 25
        Me.Label60.Text = "6"
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Label103)
        Me.Panel78.Location = New System.Drawing.Point(379, 12)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(138, 20)
        Me.Panel78.TabIndex = 370
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(51, 3)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(37, 12)
        Me.Label103.TabIndex = 3
        Me.Label103.Text = "転　倒"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label178)
        Me.Panel58.Location = New System.Drawing.Point(47, 221)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(20, 20)
        Me.Panel58.TabIndex = 450
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(2, 3)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(17, 12)
        Me.Label178.TabIndex = 26
        Me.Label178.Text = "10"
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.Label102)
        Me.Panel77.Location = New System.Drawing.Point(483, 31)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(34, 20)
        Me.Panel77.TabIndex = 371
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(3, 3)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(29, 12)
        Me.Label102.TabIndex = 3
        Me.Label102.Text = "判定"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label187)
        Me.Panel66.Location = New System.Drawing.Point(47, 88)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(20, 20)
        Me.Panel66.TabIndex = 444
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(8, 3)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(11, 12)
        Me.Label187.TabIndex = 22
        Me.Label187.Text = "3"
        '
        'Pnl_Dmy0801
        '
        Me.Pnl_Dmy0801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0801.Controls.Add(Me.Label137)
        Me.Pnl_Dmy0801.Location = New System.Drawing.Point(198, 12)
        Me.Pnl_Dmy0801.Name = "Pnl_Dmy0801"
        Me.Pnl_Dmy0801.Size = New System.Drawing.Size(45, 39)
        Me.Pnl_Dmy0801.TabIndex = 423
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(4, 6)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(29, 26)
        Me.Label137.TabIndex = 8
        Me.Label137.Text = "検討方向"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label188)
        Me.Panel40.Location = New System.Drawing.Point(47, 69)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(20, 20)
        Me.Panel40.TabIndex = 443
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(8, 3)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(11, 12)
        Me.Label188.TabIndex = 21
        Me.Label188.Text = "2"
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Label146)
        Me.Panel112.Location = New System.Drawing.Point(516, 31)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(61, 20)
        Me.Panel112.TabIndex = 434
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(4, 3)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(42, 12)
        Me.Label146.TabIndex = 3
        Me.Label146.Text = "反力P1"
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Label144)
        Me.Panel111.Controls.Add(Me.Label145)
        Me.Panel111.Location = New System.Drawing.Point(516, 12)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(227, 20)
        Me.Panel111.TabIndex = 435
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(131, 3)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(90, 12)
        Me.Label144.TabIndex = 4
        Me.Label144.Text = "Level = ±99.999"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(5, 3)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(120, 12)
        Me.Label145.TabIndex = 3
        Me.Label145.Text = "壁体底面反力(kN/m2)"
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Label93)
        Me.Panel106.Location = New System.Drawing.Point(66, 12)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(133, 39)
        Me.Panel106.TabIndex = 439
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(50, 13)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 12)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "名称"
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.Label143)
        Me.Panel110.Location = New System.Drawing.Point(709, 31)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(34, 20)
        Me.Panel110.TabIndex = 436
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(3, 3)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(29, 12)
        Me.Label143.TabIndex = 3
        Me.Label143.Text = "判定"
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.Label134)
        Me.Panel108.Location = New System.Drawing.Point(636, 31)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(74, 20)
        Me.Panel108.TabIndex = 438
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(4, 3)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(65, 12)
        Me.Label134.TabIndex = 3
        Me.Label134.Text = "許容端趾圧"
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Label142)
        Me.Panel109.Location = New System.Drawing.Point(576, 31)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(61, 20)
        Me.Panel109.TabIndex = 437
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(4, 3)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(42, 12)
        Me.Label142.TabIndex = 3
        Me.Label142.Text = "反力P2"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Panel43)
        Me.Panel29.Controls.Add(Me.Panel44)
        Me.Panel29.Controls.Add(Me.Panel45)
        Me.Panel29.Controls.Add(Me.Panel46)
        Me.Panel29.Controls.Add(Me.Panel47)
        Me.Panel29.Controls.Add(Me.Panel48)
        Me.Panel29.Controls.Add(Me.Panel49)
        Me.Panel29.Controls.Add(Me.Panel50)
        Me.Panel29.Controls.Add(Me.Panel51)
        Me.Panel29.Controls.Add(Me.Panel52)
        Me.Panel29.Controls.Add(Me.Panel53)
        Me.Panel29.Controls.Add(Me.Panel54)
        Me.Panel29.Controls.Add(Me.Panel70)
        Me.Panel29.Controls.Add(Me.Panel71)
        Me.Panel29.Controls.Add(Me.Panel69)
        Me.Panel29.Controls.Add(Me.Panel68)
        Me.Panel29.Controls.Add(Me.Panel107)
        Me.Panel29.Controls.Add(Me.Panel67)
        Me.Panel29.Controls.Add(Me.GardeNia_GRID8)
        Me.Panel29.Location = New System.Drawing.Point(-26, 249)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(402, 252)
        Me.Panel29.TabIndex = 440
        '
        'Panel43
        '
        Me.Panel43.Location = New System.Drawing.Point(-3, 46)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(36, 191)
        Me.Panel43.TabIndex = 450
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label29)
        Me.Panel44.Location = New System.Drawing.Point(33, 8)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(20, 39)
        Me.Panel44.TabIndex = 449
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(0, 13)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 12)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "No"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label31)
        Me.Panel45.Location = New System.Drawing.Point(33, 160)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(20, 20)
        Me.Panel45.TabIndex = 445
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(11, 12)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "7"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label34)
        Me.Panel46.Location = New System.Drawing.Point(33, 122)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(20, 20)
        Me.Panel46.TabIndex = 444
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(11, 12)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "5"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label35)
        Me.Panel47.Location = New System.Drawing.Point(33, 198)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(20, 20)
        Me.Panel47.TabIndex = 446
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(11, 12)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "9"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label36)
        Me.Panel48.Location = New System.Drawing.Point(33, 103)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(20, 20)
        Me.Panel48.TabIndex = 443
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(11, 12)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "4"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label37)
        Me.Panel49.Location = New System.Drawing.Point(33, 179)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(20, 20)
        Me.Panel49.TabIndex = 447
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(11, 12)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "8"
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label38)
        Me.Panel50.Location = New System.Drawing.Point(33, 141)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(20, 20)
        Me.Panel50.TabIndex = 440
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(11, 12)
        Me.Label38.TabIndex = 25
        Me.Label38.Text = "6"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label39)
        Me.Panel51.Location = New System.Drawing.Point(33, 46)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(20, 20)
        Me.Panel51.TabIndex = 439
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(11, 12)
        Me.Label39.TabIndex = 20
        Me.Label39.Text = "1"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label40)
        Me.Panel52.Location = New System.Drawing.Point(33, 217)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(20, 20)
        Me.Panel52.TabIndex = 448
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(2, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 12)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "10"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label41)
        Me.Panel53.Location = New System.Drawing.Point(33, 84)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(20, 20)
        Me.Panel53.TabIndex = 442
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(11, 12)
        Me.Label41.TabIndex = 22
        Me.Label41.Text = "3"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label42)
        Me.Panel54.Location = New System.Drawing.Point(33, 65)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(20, 20)
        Me.Panel54.TabIndex = 441
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(11, 12)
        Me.Label42.TabIndex = 21
        Me.Label42.Text = "2"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Label140)
        Me.Panel70.Controls.Add(Me.Label91)
        Me.Panel70.Location = New System.Drawing.Point(52, 8)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(345, 20)
        Me.Panel70.TabIndex = 384
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(242, 3)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(90, 12)
        Me.Label140.TabIndex = 5
        Me.Label140.Text = "Level = ±99.999"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(52, 3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(108, 12)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "支　持　力  (kN/m2)"
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Label92)
        Me.Panel71.Location = New System.Drawing.Point(183, 27)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(61, 20)
        Me.Panel71.TabIndex = 383
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(4, 3)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(41, 12)
        Me.Label92.TabIndex = 3
        Me.Label92.Text = "支持力"
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label88)
        Me.Panel69.Location = New System.Drawing.Point(243, 27)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(61, 20)
        Me.Panel69.TabIndex = 387
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(4, 3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(42, 12)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "反力P1"
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label87)
        Me.Panel68.Location = New System.Drawing.Point(303, 27)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(61, 20)
        Me.Panel68.TabIndex = 388
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(4, 3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(42, 12)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "反力P2"
        '
        'Panel107
        '
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.Label141)
        Me.Panel107.Location = New System.Drawing.Point(52, 27)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(133, 20)
        Me.Panel107.TabIndex = 426
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(52, 3)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(29, 12)
        Me.Label141.TabIndex = 3
        Me.Label141.Text = "名称"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label86)
        Me.Panel67.Location = New System.Drawing.Point(363, 27)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(34, 20)
        Me.Panel67.TabIndex = 389
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(3, 3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(29, 12)
        Me.Label86.TabIndex = 3
        Me.Label86.Text = "判定"
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(665, 640)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 32)
        Me.Button3.TabIndex = 400
        Me.Button3.Text = "閉じる"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TabPage計算結果荷重図
        '
        Me.TabPage計算結果荷重図.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage計算結果荷重図.Controls.Add(Me.Panel拡大等コマンド)
        Me.TabPage計算結果荷重図.Controls.Add(Me.Panel32)
        Me.TabPage計算結果荷重図.Controls.Add(Me.Panelグリッド全体)
        Me.TabPage計算結果荷重図.Controls.Add(Me.PicKekka)
        Me.TabPage計算結果荷重図.Location = New System.Drawing.Point(4, 22)
        Me.TabPage計算結果荷重図.Name = "TabPage計算結果荷重図"
        Me.TabPage計算結果荷重図.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage計算結果荷重図.Size = New System.Drawing.Size(759, 689)
        Me.TabPage計算結果荷重図.TabIndex = 1
        Me.TabPage計算結果荷重図.Text = "詳細"
        '
        'Panel拡大等コマンド
        '
        Me.Panel拡大等コマンド.BackColor = System.Drawing.SystemColors.Control
        Me.Panel拡大等コマンド.Controls.Add(Me.CheckBox3)
        Me.Panel拡大等コマンド.Controls.Add(Me.Button8)
        Me.Panel拡大等コマンド.Controls.Add(Me.Button7)
        Me.Panel拡大等コマンド.Controls.Add(Me.Button9)
        Me.Panel拡大等コマンド.Location = New System.Drawing.Point(644, 300)
        Me.Panel拡大等コマンド.Name = "Panel拡大等コマンド"
        Me.Panel拡大等コマンド.Size = New System.Drawing.Size(114, 25)
        Me.Panel拡大等コマンド.TabIndex = 327
        '
        'CheckBox3
        '
        Me.CheckBox3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Image = CType(resources.GetObject("CheckBox3.Image"), System.Drawing.Image)
        Me.CheckBox3.Location = New System.Drawing.Point(59, 1)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(24, 24)
        Me.CheckBox3.TabIndex = 444
        Me.CheckBox3.TabStop = False
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(85, 1)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 24)
        Me.Button8.TabIndex = 75
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(33, 1)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 24)
        Me.Button7.TabIndex = 74
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button9
        '
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(7, 1)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(24, 24)
        Me.Button9.TabIndex = 73
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'Panel32
        '
        Me.Panel32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel32.Controls.Add(Me.Panel34)
        Me.Panel32.Controls.Add(Me.Panel35)
        Me.Panel32.Controls.Add(Me.Label15)
        Me.Panel32.Controls.Add(Me.Label14)
        Me.Panel32.Controls.Add(Me.CheckBox2)
        Me.Panel32.Controls.Add(Me.Panel30)
        Me.Panel32.Controls.Add(Me.Button1)
        Me.Panel32.Controls.Add(Me.Panel36)
        Me.Panel32.Controls.Add(Me.Panel37)
        Me.Panel32.Controls.Add(Me.CheckBox1)
        Me.Panel32.Location = New System.Drawing.Point(567, 523)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(189, 162)
        Me.Panel32.TabIndex = 326
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label25)
        Me.Panel34.Location = New System.Drawing.Point(9, 11)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(133, 39)
        Me.Panel34.TabIndex = 441
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(50, 13)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "名称"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label27)
        Me.Panel35.Location = New System.Drawing.Point(141, 11)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(45, 39)
        Me.Panel35.TabIndex = 440
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(4, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 26)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "検討方向"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.Location = New System.Drawing.Point(146, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 329
        Me.Label15.Text = "海→"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.Location = New System.Drawing.Point(13, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 12)
        Me.Label14.TabIndex = 328
        Me.Label14.Text = "Label14"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(38, 109)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2.TabIndex = 327
        Me.CheckBox2.Text = "標高"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.SystemColors.Control
        Me.Panel30.Controls.Add(Me.Label149)
        Me.Panel30.Controls.Add(Me.Button5)
        Me.Panel30.Controls.Add(Me.Button4)
        Me.Panel30.Location = New System.Drawing.Point(101, 95)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(74, 25)
        Me.Panel30.TabIndex = 325
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.SystemColors.Control
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(20, 7)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(31, 12)
        Me.Label149.TabIndex = 323
        Me.Label149.Text = "No-1"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(3, 2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(16, 22)
        Me.Button5.TabIndex = 321
        Me.Button5.Text = "<"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(50, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(16, 22)
        Me.Button4.TabIndex = 322
        Me.Button4.Text = ">"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(101, 125)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 32)
        Me.Button1.TabIndex = 320
        Me.Button1.Text = "閉じる"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.SystemColors.Window
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Location = New System.Drawing.Point(9, 49)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(133, 20)
        Me.Panel36.TabIndex = 442
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.SystemColors.Window
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Location = New System.Drawing.Point(141, 49)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(45, 20)
        Me.Panel37.TabIndex = 443
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(38, 87)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1.TabIndex = 326
        Me.CheckBox1.Text = "荷重値"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panelグリッド全体
        '
        Me.Panelグリッド全体.Controls.Add(Me.LblPdTeigen)
        Me.Panelグリッド全体.Controls.Add(Me.Panel101)
        Me.Panelグリッド全体.Controls.Add(Me.Panel57)
        Me.Panelグリッド全体.Controls.Add(Me.Panel103)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl他外力分布3)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl他外力分布2)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl他外力分布1)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl揚圧力)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl他外力集中5)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl他外力集中4)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl受働土圧)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl他外力集中3)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl他外力集中2)
        Me.Panelグリッド全体.Controls.Add(Me.Panel56)
        Me.Panelグリッド全体.Controls.Add(Me.Panel7)
        Me.Panelグリッド全体.Controls.Add(Me.Panel11)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl自重)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl浮力)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl慣性力)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl波圧)
        Me.Panelグリッド全体.Controls.Add(Me.Panel27)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl主働土圧)
        Me.Panelグリッド全体.Controls.Add(Me.Panel20)
        Me.Panelグリッド全体.Controls.Add(Me.Panel19)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl静水圧)
        Me.Panelグリッド全体.Controls.Add(Me.Panel24)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl他外力集中1)
        Me.Panelグリッド全体.Controls.Add(Me.Panel26)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl動水圧)
        Me.Panelグリッド全体.Controls.Add(Me.Panel13)
        Me.Panelグリッド全体.Controls.Add(Me.Pnl計)
        Me.Panelグリッド全体.Controls.Add(Me.Panel14)
        Me.Panelグリッド全体.Controls.Add(Me.Panel4)
        Me.Panelグリッド全体.Controls.Add(Me.Panel17)
        Me.Panelグリッド全体.Controls.Add(Me.Panel5)
        Me.Panelグリッド全体.Controls.Add(Me.Panel18)
        Me.Panelグリッド全体.Controls.Add(Me.Panel6)
        Me.Panelグリッド全体.Controls.Add(Me.Panel9)
        Me.Panelグリッド全体.Controls.Add(Me.Panel8)
        Me.Panelグリッド全体.Controls.Add(Me.Panel12)
        Me.Panelグリッド全体.Controls.Add(Me.Panel10)
        Me.Panelグリッド全体.Controls.Add(Me.Panel15)
        Me.Panelグリッド全体.Controls.Add(Me.Panel16)
        Me.Panelグリッド全体.Controls.Add(Me.GardeNia_GRID各CaseKM)
        Me.Panelグリッド全体.Controls.Add(Me.GardeNia_GRID1)
        Me.Panelグリッド全体.Controls.Add(Me.GardeNia_GRID3)
        Me.Panelグリッド全体.Location = New System.Drawing.Point(0, 298)
        Me.Panelグリッド全体.Name = "Panelグリッド全体"
        Me.Panelグリッド全体.Size = New System.Drawing.Size(624, 391)
        Me.Panelグリッド全体.TabIndex = 325
        '
        'LblPdTeigen
        '
        Me.LblPdTeigen.AutoSize = True
        Me.LblPdTeigen.ForeColor = System.Drawing.Color.Red
        Me.LblPdTeigen.Location = New System.Drawing.Point(332, 372)
        Me.LblPdTeigen.Name = "LblPdTeigen"
        Me.LblPdTeigen.Size = New System.Drawing.Size(129, 12)
        Me.LblPdTeigen.TabIndex = 385
        Me.LblPdTeigen.Text = "←※受働土圧の低減あり"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Label67)
        Me.Panel101.Location = New System.Drawing.Point(27, 292)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(26, 58)
        Me.Panel101.TabIndex = 384
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(3, 15)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(18, 29)
        Me.Label67.TabIndex = 7
        Me.Label67.Text = "分布"
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label66)
        Me.Panel57.Location = New System.Drawing.Point(27, 197)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(26, 96)
        Me.Panel57.TabIndex = 383
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(3, 35)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(18, 35)
        Me.Label66.TabIndex = 7
        Me.Label66.Text = "集中"
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Label72)
        Me.Panel103.Location = New System.Drawing.Point(2, 197)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(26, 153)
        Me.Panel103.TabIndex = 382
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(3, 89)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(18, 40)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = "他外力"
        '
        'Pnl他外力分布3
        '
        Me.Pnl他外力分布3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力分布3.Controls.Add(Me.Lbl他外力分布3)
        Me.Pnl他外力分布3.Location = New System.Drawing.Point(52, 330)
        Me.Pnl他外力分布3.Name = "Pnl他外力分布3"
        Me.Pnl他外力分布3.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力分布3.TabIndex = 328
        '
        'Lbl他外力分布3
        '
        Me.Lbl他外力分布3.AutoSize = True
        Me.Lbl他外力分布3.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力分布3.Name = "Lbl他外力分布3"
        Me.Lbl他外力分布3.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力分布3.TabIndex = 25
        Me.Lbl他外力分布3.Text = "③"
        '
        'Pnl他外力分布2
        '
        Me.Pnl他外力分布2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力分布2.Controls.Add(Me.Lbl他外力分布2)
        Me.Pnl他外力分布2.Location = New System.Drawing.Point(52, 311)
        Me.Pnl他外力分布2.Name = "Pnl他外力分布2"
        Me.Pnl他外力分布2.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力分布2.TabIndex = 327
        '
        'Lbl他外力分布2
        '
        Me.Lbl他外力分布2.AutoSize = True
        Me.Lbl他外力分布2.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力分布2.Name = "Lbl他外力分布2"
        Me.Lbl他外力分布2.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力分布2.TabIndex = 25
        Me.Lbl他外力分布2.Text = "②"
        '
        'Pnl他外力分布1
        '
        Me.Pnl他外力分布1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力分布1.Controls.Add(Me.Lbl他外力分布1)
        Me.Pnl他外力分布1.Location = New System.Drawing.Point(52, 292)
        Me.Pnl他外力分布1.Name = "Pnl他外力分布1"
        Me.Pnl他外力分布1.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力分布1.TabIndex = 326
        '
        'Lbl他外力分布1
        '
        Me.Lbl他外力分布1.AutoSize = True
        Me.Lbl他外力分布1.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力分布1.Name = "Lbl他外力分布1"
        Me.Lbl他外力分布1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力分布1.TabIndex = 25
        Me.Lbl他外力分布1.Text = "①"
        '
        'Pnl揚圧力
        '
        Me.Pnl揚圧力.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl揚圧力.Controls.Add(Me.Label12)
        Me.Pnl揚圧力.Location = New System.Drawing.Point(2, 140)
        Me.Pnl揚圧力.Name = "Pnl揚圧力"
        Me.Pnl揚圧力.Size = New System.Drawing.Size(80, 20)
        Me.Pnl揚圧力.TabIndex = 325
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(2, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 12)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "揚圧力 Pu"
        '
        'Pnl他外力集中5
        '
        Me.Pnl他外力集中5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中5.Controls.Add(Me.Lbl他外力集中5)
        Me.Pnl他外力集中5.Location = New System.Drawing.Point(52, 273)
        Me.Pnl他外力集中5.Name = "Pnl他外力集中5"
        Me.Pnl他外力集中5.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中5.TabIndex = 324
        '
        'Lbl他外力集中5
        '
        Me.Lbl他外力集中5.AutoSize = True
        Me.Lbl他外力集中5.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中5.Name = "Lbl他外力集中5"
        Me.Lbl他外力集中5.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中5.TabIndex = 25
        Me.Lbl他外力集中5.Text = "⑤"
        '
        'Pnl他外力集中4
        '
        Me.Pnl他外力集中4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中4.Controls.Add(Me.Lbl他外力集中4)
        Me.Pnl他外力集中4.Location = New System.Drawing.Point(52, 254)
        Me.Pnl他外力集中4.Name = "Pnl他外力集中4"
        Me.Pnl他外力集中4.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中4.TabIndex = 323
        '
        'Lbl他外力集中4
        '
        Me.Lbl他外力集中4.AutoSize = True
        Me.Lbl他外力集中4.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中4.Name = "Lbl他外力集中4"
        Me.Lbl他外力集中4.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中4.TabIndex = 25
        Me.Lbl他外力集中4.Text = "④"
        '
        'Pnl受働土圧
        '
        Me.Pnl受働土圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl受働土圧.Controls.Add(Me.Lbl受働土圧)
        Me.Pnl受働土圧.Location = New System.Drawing.Point(2, 368)
        Me.Pnl受働土圧.Name = "Pnl受働土圧"
        Me.Pnl受働土圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl受働土圧.TabIndex = 320
        '
        'Lbl受働土圧
        '
        Me.Lbl受働土圧.AutoSize = True
        Me.Lbl受働土圧.Location = New System.Drawing.Point(3, 3)
        Me.Lbl受働土圧.Name = "Lbl受働土圧"
        Me.Lbl受働土圧.Size = New System.Drawing.Size(70, 12)
        Me.Lbl受働土圧.TabIndex = 328
        Me.Lbl受働土圧.Text = "受働土圧 Pp"
        '
        'Pnl他外力集中3
        '
        Me.Pnl他外力集中3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中3.Controls.Add(Me.Lbl他外力集中3)
        Me.Pnl他外力集中3.Location = New System.Drawing.Point(52, 235)
        Me.Pnl他外力集中3.Name = "Pnl他外力集中3"
        Me.Pnl他外力集中3.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中3.TabIndex = 322
        '
        'Lbl他外力集中3
        '
        Me.Lbl他外力集中3.AutoSize = True
        Me.Lbl他外力集中3.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中3.Name = "Lbl他外力集中3"
        Me.Lbl他外力集中3.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中3.TabIndex = 25
        Me.Lbl他外力集中3.Text = "③"
        '
        'Pnl他外力集中2
        '
        Me.Pnl他外力集中2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中2.Controls.Add(Me.Lbl他外力集中2)
        Me.Pnl他外力集中2.Location = New System.Drawing.Point(52, 216)
        Me.Pnl他外力集中2.Name = "Pnl他外力集中2"
        Me.Pnl他外力集中2.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中2.TabIndex = 321
        '
        'Lbl他外力集中2
        '
        Me.Lbl他外力集中2.AutoSize = True
        Me.Lbl他外力集中2.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中2.Name = "Lbl他外力集中2"
        Me.Lbl他外力集中2.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中2.TabIndex = 25
        Me.Lbl他外力集中2.Text = "②"
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.Panel25)
        Me.Panel56.Controls.Add(Me.Panel28)
        Me.Panel56.Controls.Add(Me.Panel22)
        Me.Panel56.Controls.Add(Me.Panel21)
        Me.Panel56.Controls.Add(Me.Panel23)
        Me.Panel56.Controls.Add(Me.GardeNia_GRID4)
        Me.Panel56.Location = New System.Drawing.Point(337, 143)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(225, 89)
        Me.Panel56.TabIndex = 2
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label32)
        Me.Panel25.Location = New System.Drawing.Point(0, 8)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(214, 20)
        Me.Panel25.TabIndex = 314
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(0, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(213, 12)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "支　持　力"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label33)
        Me.Panel28.Location = New System.Drawing.Point(0, 27)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(61, 20)
        Me.Panel28.TabIndex = 313
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(41, 12)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "支持力"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Location = New System.Drawing.Point(60, 27)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(61, 20)
        Me.Panel22.TabIndex = 317
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 12)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "反力P1"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label21)
        Me.Panel21.Location = New System.Drawing.Point(120, 27)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(61, 20)
        Me.Panel21.TabIndex = 318
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "反力P2"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label23)
        Me.Panel23.Location = New System.Drawing.Point(180, 27)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(34, 20)
        Me.Panel23.TabIndex = 319
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "判定"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label68)
        Me.Panel7.Location = New System.Drawing.Point(81, 26)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(61, 20)
        Me.Panel7.TabIndex = 270
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(27, 3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(13, 12)
        Me.Label68.TabIndex = 3
        Me.Label68.Text = "V"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Location = New System.Drawing.Point(201, 7)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(121, 20)
        Me.Panel11.TabIndex = 281
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "モーメント(kN･m/m)"
        '
        'Pnl自重
        '
        Me.Pnl自重.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl自重.Controls.Add(Me.Lbl自重)
        Me.Pnl自重.Location = New System.Drawing.Point(2, 45)
        Me.Pnl自重.Name = "Pnl自重"
        Me.Pnl自重.Size = New System.Drawing.Size(80, 20)
        Me.Pnl自重.TabIndex = 254
        '
        'Lbl自重
        '
        Me.Lbl自重.AutoSize = True
        Me.Lbl自重.Location = New System.Drawing.Point(2, 3)
        Me.Lbl自重.Name = "Lbl自重"
        Me.Lbl自重.Size = New System.Drawing.Size(42, 12)
        Me.Lbl自重.TabIndex = 20
        Me.Lbl自重.Text = "自重 W"
        '
        'Pnl浮力
        '
        Me.Pnl浮力.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl浮力.Controls.Add(Me.Lbl浮力)
        Me.Pnl浮力.Location = New System.Drawing.Point(2, 64)
        Me.Pnl浮力.Name = "Pnl浮力"
        Me.Pnl浮力.Size = New System.Drawing.Size(80, 20)
        Me.Pnl浮力.TabIndex = 256
        '
        'Lbl浮力
        '
        Me.Lbl浮力.AutoSize = True
        Me.Lbl浮力.Location = New System.Drawing.Point(2, 3)
        Me.Lbl浮力.Name = "Lbl浮力"
        Me.Lbl浮力.Size = New System.Drawing.Size(48, 12)
        Me.Lbl浮力.TabIndex = 21
        Me.Lbl浮力.Text = "浮力 W’"
        '
        'Pnl慣性力
        '
        Me.Pnl慣性力.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl慣性力.Controls.Add(Me.Lbl慣性力)
        Me.Pnl慣性力.Location = New System.Drawing.Point(2, 83)
        Me.Pnl慣性力.Name = "Pnl慣性力"
        Me.Pnl慣性力.Size = New System.Drawing.Size(80, 20)
        Me.Pnl慣性力.TabIndex = 257
        '
        'Lbl慣性力
        '
        Me.Lbl慣性力.AutoSize = True
        Me.Lbl慣性力.Location = New System.Drawing.Point(2, 3)
        Me.Lbl慣性力.Name = "Lbl慣性力"
        Me.Lbl慣性力.Size = New System.Drawing.Size(59, 12)
        Me.Lbl慣性力.TabIndex = 22
        Me.Lbl慣性力.Text = "慣性力 Hk"
        '
        'Pnl波圧
        '
        Me.Pnl波圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl波圧.Controls.Add(Me.Lbl波圧)
        Me.Pnl波圧.Location = New System.Drawing.Point(2, 121)
        Me.Pnl波圧.Name = "Pnl波圧"
        Me.Pnl波圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl波圧.TabIndex = 255
        '
        'Lbl波圧
        '
        Me.Lbl波圧.AutoSize = True
        Me.Lbl波圧.Location = New System.Drawing.Point(2, 3)
        Me.Lbl波圧.Name = "Lbl波圧"
        Me.Lbl波圧.Size = New System.Drawing.Size(41, 12)
        Me.Lbl波圧.TabIndex = 25
        Me.Lbl波圧.Text = "波圧 H"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label30)
        Me.Panel27.Location = New System.Drawing.Point(457, 98)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(74, 20)
        Me.Panel27.TabIndex = 310
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "許容端趾圧"
        '
        'Pnl主働土圧
        '
        Me.Pnl主働土圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl主働土圧.Controls.Add(Me.Lbl主働土圧)
        Me.Pnl主働土圧.Location = New System.Drawing.Point(2, 102)
        Me.Pnl主働土圧.Name = "Pnl主働土圧"
        Me.Pnl主働土圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl主働土圧.TabIndex = 258
        '
        'Lbl主働土圧
        '
        Me.Lbl主働土圧.AutoSize = True
        Me.Lbl主働土圧.Location = New System.Drawing.Point(2, 3)
        Me.Lbl主働土圧.Name = "Lbl主働土圧"
        Me.Lbl主働土圧.Size = New System.Drawing.Size(70, 12)
        Me.Lbl主働土圧.TabIndex = 23
        Me.Lbl主働土圧.Text = "主働土圧 Pa"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label20)
        Me.Panel20.Location = New System.Drawing.Point(397, 98)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(61, 20)
        Me.Panel20.TabIndex = 309
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 12)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "反力P2"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label19)
        Me.Panel19.Location = New System.Drawing.Point(530, 98)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(34, 20)
        Me.Panel19.TabIndex = 308
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "判定"
        '
        'Pnl静水圧
        '
        Me.Pnl静水圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl静水圧.Controls.Add(Me.Lbl静水圧)
        Me.Pnl静水圧.Location = New System.Drawing.Point(2, 159)
        Me.Pnl静水圧.Name = "Pnl静水圧"
        Me.Pnl静水圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl静水圧.TabIndex = 260
        '
        'Lbl静水圧
        '
        Me.Lbl静水圧.AutoSize = True
        Me.Lbl静水圧.Location = New System.Drawing.Point(2, 3)
        Me.Lbl静水圧.Name = "Lbl静水圧"
        Me.Lbl静水圧.Size = New System.Drawing.Size(60, 12)
        Me.Lbl静水圧.TabIndex = 26
        Me.Lbl静水圧.Text = "静水圧 Pw"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label26)
        Me.Panel24.Location = New System.Drawing.Point(337, 79)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(227, 20)
        Me.Panel24.TabIndex = 301
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(0, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(225, 12)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "壁　体　底　面　反　力"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pnl他外力集中1
        '
        Me.Pnl他外力集中1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中1.Controls.Add(Me.Lbl他外力集中1)
        Me.Pnl他外力集中1.Location = New System.Drawing.Point(52, 197)
        Me.Pnl他外力集中1.Name = "Pnl他外力集中1"
        Me.Pnl他外力集中1.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中1.TabIndex = 261
        '
        'Lbl他外力集中1
        '
        Me.Lbl他外力集中1.AutoSize = True
        Me.Lbl他外力集中1.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中1.Name = "Lbl他外力集中1"
        Me.Lbl他外力集中1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中1.TabIndex = 25
        Me.Lbl他外力集中1.Text = "①"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label28)
        Me.Panel26.Location = New System.Drawing.Point(337, 98)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(61, 20)
        Me.Panel26.TabIndex = 299
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(4, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 12)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "反力P1"
        '
        'Pnl動水圧
        '
        Me.Pnl動水圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl動水圧.Controls.Add(Me.Lbl動水圧)
        Me.Pnl動水圧.Location = New System.Drawing.Point(2, 178)
        Me.Pnl動水圧.Name = "Pnl動水圧"
        Me.Pnl動水圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl動水圧.TabIndex = 262
        '
        'Lbl動水圧
        '
        Me.Lbl動水圧.AutoSize = True
        Me.Lbl動水圧.Location = New System.Drawing.Point(2, 3)
        Me.Lbl動水圧.Name = "Lbl動水圧"
        Me.Lbl動水圧.Size = New System.Drawing.Size(66, 12)
        Me.Lbl動水圧.TabIndex = 24
        Me.Lbl動水圧.Text = "動水圧 Pdw"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label10)
        Me.Panel13.Location = New System.Drawing.Point(578, 26)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(34, 20)
        Me.Panel13.TabIndex = 296
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "判定"
        '
        'Pnl計
        '
        Me.Pnl計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl計.Controls.Add(Me.Lbl計)
        Me.Pnl計.Location = New System.Drawing.Point(2, 349)
        Me.Pnl計.Name = "Pnl計"
        Me.Pnl計.Size = New System.Drawing.Size(80, 20)
        Me.Pnl計.TabIndex = 273
        '
        'Lbl計
        '
        Me.Lbl計.AutoSize = True
        Me.Lbl計.Location = New System.Drawing.Point(3, 3)
        Me.Lbl計.Name = "Lbl計"
        Me.Lbl計.Size = New System.Drawing.Size(17, 12)
        Me.Lbl計.TabIndex = 25
        Me.Lbl計.Text = "計"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label11)
        Me.Panel14.Location = New System.Drawing.Point(474, 7)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(138, 20)
        Me.Panel14.TabIndex = 295
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(-1, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "転　倒"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Lbl特性値)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(2, 7)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(80, 39)
        Me.Panel4.TabIndex = 274
        '
        'Lbl特性値
        '
        Me.Lbl特性値.AutoSize = True
        Me.Lbl特性値.Location = New System.Drawing.Point(13, 22)
        Me.Lbl特性値.Name = "Lbl特性値"
        Me.Lbl特性値.Size = New System.Drawing.Size(49, 12)
        Me.Lbl特性値.TabIndex = 26
        Me.Lbl特性値.Text = "(特性値)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 12)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "項　目"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.lblTen1)
        Me.Panel17.Location = New System.Drawing.Point(534, 26)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(45, 20)
        Me.Panel17.TabIndex = 294
        '
        'lblTen1
        '
        Me.lblTen1.Location = New System.Drawing.Point(3, 3)
        Me.lblTen1.Name = "lblTen1"
        Me.lblTen1.Size = New System.Drawing.Size(41, 12)
        Me.lblTen1.TabIndex = 3
        Me.lblTen1.Text = "安全率"
        Me.lblTen1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Location = New System.Drawing.Point(141, 26)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(61, 20)
        Me.Panel5.TabIndex = 275
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "H"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label18)
        Me.Panel18.Location = New System.Drawing.Point(474, 26)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(61, 20)
        Me.Panel18.TabIndex = 293
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "計算値"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Location = New System.Drawing.Point(201, 26)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(61, 20)
        Me.Panel6.TabIndex = 276
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "MV"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label6)
        Me.Panel9.Location = New System.Drawing.Point(441, 26)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(34, 20)
        Me.Panel9.TabIndex = 292
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "判定"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Location = New System.Drawing.Point(261, 26)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(61, 20)
        Me.Panel8.TabIndex = 277
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "MH"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label9)
        Me.Panel12.Location = New System.Drawing.Point(337, 7)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(138, 20)
        Me.Panel12.TabIndex = 288
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(-1, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(137, 12)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "滑　動"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Location = New System.Drawing.Point(81, 7)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(121, 20)
        Me.Panel10.TabIndex = 280
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(27, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "荷重(kN/m)"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.LblKatu1)
        Me.Panel15.Location = New System.Drawing.Point(397, 26)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(45, 20)
        Me.Panel15.TabIndex = 285
        '
        'LblKatu1
        '
        Me.LblKatu1.AutoSize = True
        Me.LblKatu1.Location = New System.Drawing.Point(3, 3)
        Me.LblKatu1.Name = "LblKatu1"
        Me.LblKatu1.Size = New System.Drawing.Size(41, 12)
        Me.LblKatu1.TabIndex = 3
        Me.LblKatu1.Text = "安全率"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel16.Location = New System.Drawing.Point(337, 26)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(61, 20)
        Me.Panel16.TabIndex = 284
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "計算値"
        '
        'GardeniaGRID_Bishop
        '
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_Col_Flg = True
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_EditFlg = True
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_MAX_Value = 0R
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_MIN_Value = 0R
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_TxtEditFlg = True
        Me.GardeniaGRID_Bishop.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GardeniaGRID_Bishop.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GardeniaGRID_Bishop.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GardeniaGRID_Bishop.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GardeniaGRID_Bishop.GARDENIA_EnterFlg = False
        Me.GardeniaGRID_Bishop.GARDENIA_GridName = ""
        Me.GardeniaGRID_Bishop.GARDENIA_Gyo_CFlg = False
        Me.GardeniaGRID_Bishop.GARDENIA_Gyo_Nmax = 0
        Me.GardeniaGRID_Bishop.GARDENIA_HelpMsgCtl = Nothing
        Me.GardeniaGRID_Bishop.GARDENIA_HelpMsgFlag = False
        Me.GardeniaGRID_Bishop.Gardenia_Img_Click_Flg = True
        Me.GardeniaGRID_Bishop.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GardeniaGRID_Bishop.GARDENIA_KeyCmdDelFlg = False
        Me.GardeniaGRID_Bishop.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GardeniaGRID_Bishop.GARDENIA_LineMenuFlag = False
        Me.GardeniaGRID_Bishop.GARDENIA_LineNoFlag = False
        Me.GardeniaGRID_Bishop.GARDENIA_ReadOnly_Flg = False
        Me.GardeniaGRID_Bishop.GARDENIA_RowCount = 0
        Me.GardeniaGRID_Bishop.GARDENIA_SelectCellColor_Flg = False
        Me.GardeniaGRID_Bishop.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GardeniaGRID_Bishop.AllowUserToAddRows = False
        Me.GardeniaGRID_Bishop.AllowUserToDeleteRows = False
        Me.GardeniaGRID_Bishop.AllowUserToResizeColumns = False
        Me.GardeniaGRID_Bishop.AllowUserToResizeRows = False
        Me.GardeniaGRID_Bishop.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeniaGRID_Bishop.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GardeniaGRID_Bishop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GardeniaGRID_Bishop.DefaultCellStyle = DataGridViewCellStyle2
        Me.GardeniaGRID_Bishop.Enabled = False
        Me.GardeniaGRID_Bishop.Location = New System.Drawing.Point(20, 39)
        Me.GardeniaGRID_Bishop.Name = "GardeniaGRID_Bishop"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeniaGRID_Bishop.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GardeniaGRID_Bishop.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GardeniaGRID_Bishop.RowTemplate.Height = 18
        Me.GardeniaGRID_Bishop.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GardeniaGRID_Bishop.ShowCellToolTips = False
        Me.GardeniaGRID_Bishop.Size = New System.Drawing.Size(313, 191)
        Me.GardeniaGRID_Bishop.TabIndex = 454
        '
        'GardeNia_GRID10
        '
        Me.GardeNia_GRID10.GARDENIA_Cell_Col_Flg = True
        Me.GardeNia_GRID10.GARDENIA_Cell_EditFlg = True
        Me.GardeNia_GRID10.GARDENIA_Cell_MAX_Value = 0R
        Me.GardeNia_GRID10.GARDENIA_Cell_MIN_Value = 0R
        Me.GardeNia_GRID10.GARDENIA_Cell_TxtEditFlg = True
        Me.GardeNia_GRID10.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GardeNia_GRID10.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GardeNia_GRID10.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GardeNia_GRID10.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GardeNia_GRID10.GARDENIA_EnterFlg = False
        Me.GardeNia_GRID10.GARDENIA_GridName = ""
        Me.GardeNia_GRID10.GARDENIA_Gyo_CFlg = False
        Me.GardeNia_GRID10.GARDENIA_Gyo_Nmax = 0
        Me.GardeNia_GRID10.GARDENIA_HelpMsgCtl = Nothing
        Me.GardeNia_GRID10.GARDENIA_HelpMsgFlag = False
        Me.GardeNia_GRID10.Gardenia_Img_Click_Flg = True
        Me.GardeNia_GRID10.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID10.GARDENIA_KeyCmdDelFlg = False
        Me.GardeNia_GRID10.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GardeNia_GRID10.GARDENIA_LineMenuFlag = False
        Me.GardeNia_GRID10.GARDENIA_LineNoFlag = False
        Me.GardeNia_GRID10.GARDENIA_ReadOnly_Flg = False
        Me.GardeNia_GRID10.GARDENIA_RowCount = 0
        Me.GardeNia_GRID10.GARDENIA_SelectCellColor_Flg = False
        Me.GardeNia_GRID10.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID10.AllowUserToAddRows = False
        Me.GardeNia_GRID10.AllowUserToDeleteRows = False
        Me.GardeNia_GRID10.AllowUserToResizeColumns = False
        Me.GardeNia_GRID10.AllowUserToResizeRows = False
        Me.GardeNia_GRID10.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GardeNia_GRID10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GardeNia_GRID10.DefaultCellStyle = DataGridViewCellStyle5
        Me.GardeNia_GRID10.Enabled = False
        Me.GardeNia_GRID10.Location = New System.Drawing.Point(65, 49)
        Me.GardeNia_GRID10.Name = "GardeNia_GRID10"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID10.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GardeNia_GRID10.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GardeNia_GRID10.RowTemplate.Height = 18
        Me.GardeNia_GRID10.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GardeNia_GRID10.ShowCellToolTips = False
        Me.GardeNia_GRID10.Size = New System.Drawing.Size(677, 191)
        Me.GardeNia_GRID10.TabIndex = 361
        '
        'GardeNia_GRID8
        '
        Me.GardeNia_GRID8.GARDENIA_Cell_Col_Flg = True
        Me.GardeNia_GRID8.GARDENIA_Cell_EditFlg = True
        Me.GardeNia_GRID8.GARDENIA_Cell_MAX_Value = 0R
        Me.GardeNia_GRID8.GARDENIA_Cell_MIN_Value = 0R
        Me.GardeNia_GRID8.GARDENIA_Cell_TxtEditFlg = True
        Me.GardeNia_GRID8.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GardeNia_GRID8.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GardeNia_GRID8.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GardeNia_GRID8.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GardeNia_GRID8.GARDENIA_EnterFlg = False
        Me.GardeNia_GRID8.GARDENIA_GridName = ""
        Me.GardeNia_GRID8.GARDENIA_Gyo_CFlg = False
        Me.GardeNia_GRID8.GARDENIA_Gyo_Nmax = 0
        Me.GardeNia_GRID8.GARDENIA_HelpMsgCtl = Nothing
        Me.GardeNia_GRID8.GARDENIA_HelpMsgFlag = False
        Me.GardeNia_GRID8.Gardenia_Img_Click_Flg = True
        Me.GardeNia_GRID8.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID8.GARDENIA_KeyCmdDelFlg = False
        Me.GardeNia_GRID8.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GardeNia_GRID8.GARDENIA_LineMenuFlag = False
        Me.GardeNia_GRID8.GARDENIA_LineNoFlag = False
        Me.GardeNia_GRID8.GARDENIA_ReadOnly_Flg = False
        Me.GardeNia_GRID8.GARDENIA_RowCount = 0
        Me.GardeNia_GRID8.GARDENIA_SelectCellColor_Flg = False
        Me.GardeNia_GRID8.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID8.AllowUserToAddRows = False
        Me.GardeNia_GRID8.AllowUserToDeleteRows = False
        Me.GardeNia_GRID8.AllowUserToResizeColumns = False
        Me.GardeNia_GRID8.AllowUserToResizeRows = False
        Me.GardeNia_GRID8.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID8.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GardeNia_GRID8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GardeNia_GRID8.DefaultCellStyle = DataGridViewCellStyle8
        Me.GardeNia_GRID8.Enabled = False
        Me.GardeNia_GRID8.Location = New System.Drawing.Point(51, 45)
        Me.GardeNia_GRID8.Name = "GardeNia_GRID8"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID8.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GardeNia_GRID8.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GardeNia_GRID8.RowTemplate.Height = 18
        Me.GardeNia_GRID8.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GardeNia_GRID8.ShowCellToolTips = False
        Me.GardeNia_GRID8.Size = New System.Drawing.Size(345, 191)
        Me.GardeNia_GRID8.TabIndex = 382
        '
        'GardeNia_GRID4
        '
        Me.GardeNia_GRID4.GARDENIA_Cell_Col_Flg = True
        Me.GardeNia_GRID4.GARDENIA_Cell_EditFlg = True
        Me.GardeNia_GRID4.GARDENIA_Cell_MAX_Value = 0R
        Me.GardeNia_GRID4.GARDENIA_Cell_MIN_Value = 0R
        Me.GardeNia_GRID4.GARDENIA_Cell_TxtEditFlg = True
        Me.GardeNia_GRID4.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GardeNia_GRID4.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GardeNia_GRID4.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GardeNia_GRID4.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GardeNia_GRID4.GARDENIA_EnterFlg = False
        Me.GardeNia_GRID4.GARDENIA_GridName = ""
        Me.GardeNia_GRID4.GARDENIA_Gyo_CFlg = False
        Me.GardeNia_GRID4.GARDENIA_Gyo_Nmax = 0
        Me.GardeNia_GRID4.GARDENIA_HelpMsgCtl = Nothing
        Me.GardeNia_GRID4.GARDENIA_HelpMsgFlag = False
        Me.GardeNia_GRID4.Gardenia_Img_Click_Flg = True
        Me.GardeNia_GRID4.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID4.GARDENIA_KeyCmdDelFlg = False
        Me.GardeNia_GRID4.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GardeNia_GRID4.GARDENIA_LineMenuFlag = False
        Me.GardeNia_GRID4.GARDENIA_LineNoFlag = False
        Me.GardeNia_GRID4.GARDENIA_ReadOnly_Flg = False
        Me.GardeNia_GRID4.GARDENIA_RowCount = 0
        Me.GardeNia_GRID4.GARDENIA_SelectCellColor_Flg = False
        Me.GardeNia_GRID4.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID4.AllowUserToAddRows = False
        Me.GardeNia_GRID4.AllowUserToDeleteRows = False
        Me.GardeNia_GRID4.AllowUserToResizeColumns = False
        Me.GardeNia_GRID4.AllowUserToResizeRows = False
        Me.GardeNia_GRID4.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GardeNia_GRID4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GardeNia_GRID4.DefaultCellStyle = DataGridViewCellStyle11
        Me.GardeNia_GRID4.Enabled = False
        Me.GardeNia_GRID4.Location = New System.Drawing.Point(0, 45)
        Me.GardeNia_GRID4.Name = "GardeNia_GRID4"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID4.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GardeNia_GRID4.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GardeNia_GRID4.RowTemplate.Height = 18
        Me.GardeNia_GRID4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GardeNia_GRID4.ShowCellToolTips = False
        Me.GardeNia_GRID4.Size = New System.Drawing.Size(214, 20)
        Me.GardeNia_GRID4.TabIndex = 312
        '
        'GardeNia_GRID各CaseKM
        '
        Me.GardeNia_GRID各CaseKM.GARDENIA_Cell_Col_Flg = True
        Me.GardeNia_GRID各CaseKM.GARDENIA_Cell_EditFlg = True
        Me.GardeNia_GRID各CaseKM.GARDENIA_Cell_MAX_Value = 0R
        Me.GardeNia_GRID各CaseKM.GARDENIA_Cell_MIN_Value = 0R
        Me.GardeNia_GRID各CaseKM.GARDENIA_Cell_TxtEditFlg = True
        Me.GardeNia_GRID各CaseKM.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GardeNia_GRID各CaseKM.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GardeNia_GRID各CaseKM.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GardeNia_GRID各CaseKM.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GardeNia_GRID各CaseKM.GARDENIA_EnterFlg = False
        Me.GardeNia_GRID各CaseKM.GARDENIA_GridName = ""
        Me.GardeNia_GRID各CaseKM.GARDENIA_Gyo_CFlg = False
        Me.GardeNia_GRID各CaseKM.GARDENIA_Gyo_Nmax = 0
        Me.GardeNia_GRID各CaseKM.GARDENIA_HelpMsgCtl = Nothing
        Me.GardeNia_GRID各CaseKM.GARDENIA_HelpMsgFlag = False
        Me.GardeNia_GRID各CaseKM.Gardenia_Img_Click_Flg = True
        Me.GardeNia_GRID各CaseKM.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID各CaseKM.GARDENIA_KeyCmdDelFlg = False
        Me.GardeNia_GRID各CaseKM.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GardeNia_GRID各CaseKM.GARDENIA_LineMenuFlag = False
        Me.GardeNia_GRID各CaseKM.GARDENIA_LineNoFlag = False
        Me.GardeNia_GRID各CaseKM.GARDENIA_ReadOnly_Flg = False
        Me.GardeNia_GRID各CaseKM.GARDENIA_RowCount = 0
        Me.GardeNia_GRID各CaseKM.GARDENIA_SelectCellColor_Flg = False
        Me.GardeNia_GRID各CaseKM.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID各CaseKM.AllowUserToAddRows = False
        Me.GardeNia_GRID各CaseKM.AllowUserToDeleteRows = False
        Me.GardeNia_GRID各CaseKM.AllowUserToResizeColumns = False
        Me.GardeNia_GRID各CaseKM.AllowUserToResizeRows = False
        Me.GardeNia_GRID各CaseKM.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID各CaseKM.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GardeNia_GRID各CaseKM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GardeNia_GRID各CaseKM.DefaultCellStyle = DataGridViewCellStyle14
        Me.GardeNia_GRID各CaseKM.Location = New System.Drawing.Point(80, 44)
        Me.GardeNia_GRID各CaseKM.Name = "GardeNia_GRID各CaseKM"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID各CaseKM.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GardeNia_GRID各CaseKM.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GardeNia_GRID各CaseKM.RowTemplate.Height = 18
        Me.GardeNia_GRID各CaseKM.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GardeNia_GRID各CaseKM.ShowCellToolTips = False
        Me.GardeNia_GRID各CaseKM.Size = New System.Drawing.Size(242, 287)
        Me.GardeNia_GRID各CaseKM.TabIndex = 268
        '
        'GardeNia_GRID1
        '
        Me.GardeNia_GRID1.GARDENIA_Cell_Col_Flg = True
        Me.GardeNia_GRID1.GARDENIA_Cell_EditFlg = True
        Me.GardeNia_GRID1.GARDENIA_Cell_MAX_Value = 0R
        Me.GardeNia_GRID1.GARDENIA_Cell_MIN_Value = 0R
        Me.GardeNia_GRID1.GARDENIA_Cell_TxtEditFlg = True
        Me.GardeNia_GRID1.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GardeNia_GRID1.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GardeNia_GRID1.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GardeNia_GRID1.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GardeNia_GRID1.GARDENIA_EnterFlg = False
        Me.GardeNia_GRID1.GARDENIA_GridName = ""
        Me.GardeNia_GRID1.GARDENIA_Gyo_CFlg = False
        Me.GardeNia_GRID1.GARDENIA_Gyo_Nmax = 0
        Me.GardeNia_GRID1.GARDENIA_HelpMsgCtl = Nothing
        Me.GardeNia_GRID1.GARDENIA_HelpMsgFlag = False
        Me.GardeNia_GRID1.Gardenia_Img_Click_Flg = True
        Me.GardeNia_GRID1.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID1.GARDENIA_KeyCmdDelFlg = False
        Me.GardeNia_GRID1.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GardeNia_GRID1.GARDENIA_LineMenuFlag = False
        Me.GardeNia_GRID1.GARDENIA_LineNoFlag = False
        Me.GardeNia_GRID1.GARDENIA_ReadOnly_Flg = False
        Me.GardeNia_GRID1.GARDENIA_RowCount = 0
        Me.GardeNia_GRID1.GARDENIA_SelectCellColor_Flg = False
        Me.GardeNia_GRID1.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID1.AllowUserToAddRows = False
        Me.GardeNia_GRID1.AllowUserToDeleteRows = False
        Me.GardeNia_GRID1.AllowUserToResizeColumns = False
        Me.GardeNia_GRID1.AllowUserToResizeRows = False
        Me.GardeNia_GRID1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GardeNia_GRID1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GardeNia_GRID1.DefaultCellStyle = DataGridViewCellStyle17
        Me.GardeNia_GRID1.Enabled = False
        Me.GardeNia_GRID1.Location = New System.Drawing.Point(337, 44)
        Me.GardeNia_GRID1.Name = "GardeNia_GRID1"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID1.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GardeNia_GRID1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GardeNia_GRID1.RowTemplate.Height = 18
        Me.GardeNia_GRID1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GardeNia_GRID1.ShowCellToolTips = False
        Me.GardeNia_GRID1.Size = New System.Drawing.Size(275, 20)
        Me.GardeNia_GRID1.TabIndex = 283
        '
        'GardeNia_GRID3
        '
        Me.GardeNia_GRID3.GARDENIA_Cell_Col_Flg = True
        Me.GardeNia_GRID3.GARDENIA_Cell_EditFlg = True
        Me.GardeNia_GRID3.GARDENIA_Cell_MAX_Value = 0R
        Me.GardeNia_GRID3.GARDENIA_Cell_MIN_Value = 0R
        Me.GardeNia_GRID3.GARDENIA_Cell_TxtEditFlg = True
        Me.GardeNia_GRID3.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GardeNia_GRID3.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GardeNia_GRID3.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GardeNia_GRID3.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GardeNia_GRID3.GARDENIA_EnterFlg = False
        Me.GardeNia_GRID3.GARDENIA_GridName = ""
        Me.GardeNia_GRID3.GARDENIA_Gyo_CFlg = False
        Me.GardeNia_GRID3.GARDENIA_Gyo_Nmax = 0
        Me.GardeNia_GRID3.GARDENIA_HelpMsgCtl = Nothing
        Me.GardeNia_GRID3.GARDENIA_HelpMsgFlag = False
        Me.GardeNia_GRID3.Gardenia_Img_Click_Flg = True
        Me.GardeNia_GRID3.GARDENIA_Img_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID3.GARDENIA_KeyCmdDelFlg = False
        Me.GardeNia_GRID3.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GardeNia_GRID3.GARDENIA_LineMenuFlag = False
        Me.GardeNia_GRID3.GARDENIA_LineNoFlag = False
        Me.GardeNia_GRID3.GARDENIA_ReadOnly_Flg = False
        Me.GardeNia_GRID3.GARDENIA_RowCount = 0
        Me.GardeNia_GRID3.GARDENIA_SelectCellColor_Flg = False
        Me.GardeNia_GRID3.GARDENIA_Txt_Enb_Change = CType(0, Short)
        Me.GardeNia_GRID3.AllowUserToAddRows = False
        Me.GardeNia_GRID3.AllowUserToDeleteRows = False
        Me.GardeNia_GRID3.AllowUserToResizeColumns = False
        Me.GardeNia_GRID3.AllowUserToResizeRows = False
        Me.GardeNia_GRID3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GardeNia_GRID3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GardeNia_GRID3.DefaultCellStyle = DataGridViewCellStyle20
        Me.GardeNia_GRID3.Enabled = False
        Me.GardeNia_GRID3.Location = New System.Drawing.Point(337, 116)
        Me.GardeNia_GRID3.Name = "GardeNia_GRID3"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRID3.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GardeNia_GRID3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GardeNia_GRID3.RowTemplate.Height = 18
        Me.GardeNia_GRID3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GardeNia_GRID3.ShowCellToolTips = False
        Me.GardeNia_GRID3.Size = New System.Drawing.Size(227, 20)
        Me.GardeNia_GRID3.TabIndex = 298
        '
        'frm結果表示重力式
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 740)
        Me.Controls.Add(Me.TabControl計算結果重力式)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm結果表示重力式"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "計算結果"
        CType(Me.PicKekka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl計算結果重力式.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.PanelBishop.ResumeLayout(False)
        Me.PanelBishop.PerformLayout()
        Me.Panel名称_S.ResumeLayout(False)
        Me.Panel名称_S.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.Panel74.PerformLayout()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.PanelNo1_S.ResumeLayout(False)
        Me.PanelNo1_S.PerformLayout()
        Me.Panel87.ResumeLayout(False)
        Me.Panel87.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelH_S.ResumeLayout(False)
        Me.PanelH_S.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Panel90.ResumeLayout(False)
        Me.Panel90.PerformLayout()
        Me.Panel91.ResumeLayout(False)
        Me.Panel91.PerformLayout()
        Me.Panel92.ResumeLayout(False)
        Me.Panel92.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel93.ResumeLayout(False)
        Me.Panel93.PerformLayout()
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        Me.Panel97.ResumeLayout(False)
        Me.Panel97.PerformLayout()
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel77.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Pnl_Dmy0801.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Panel111.ResumeLayout(False)
        Me.Panel111.PerformLayout()
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Panel110.ResumeLayout(False)
        Me.Panel110.PerformLayout()
        Me.Panel108.ResumeLayout(False)
        Me.Panel108.PerformLayout()
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel107.ResumeLayout(False)
        Me.Panel107.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.TabPage計算結果荷重図.ResumeLayout(False)
        Me.Panel拡大等コマンド.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panelグリッド全体.ResumeLayout(False)
        Me.Panelグリッド全体.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel103.ResumeLayout(False)
        Me.Pnl他外力分布3.ResumeLayout(False)
        Me.Pnl他外力分布3.PerformLayout()
        Me.Pnl他外力分布2.ResumeLayout(False)
        Me.Pnl他外力分布2.PerformLayout()
        Me.Pnl他外力分布1.ResumeLayout(False)
        Me.Pnl他外力分布1.PerformLayout()
        Me.Pnl揚圧力.ResumeLayout(False)
        Me.Pnl揚圧力.PerformLayout()
        Me.Pnl他外力集中5.ResumeLayout(False)
        Me.Pnl他外力集中5.PerformLayout()
        Me.Pnl他外力集中4.ResumeLayout(False)
        Me.Pnl他外力集中4.PerformLayout()
        Me.Pnl受働土圧.ResumeLayout(False)
        Me.Pnl受働土圧.PerformLayout()
        Me.Pnl他外力集中3.ResumeLayout(False)
        Me.Pnl他外力集中3.PerformLayout()
        Me.Pnl他外力集中2.ResumeLayout(False)
        Me.Pnl他外力集中2.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Pnl自重.ResumeLayout(False)
        Me.Pnl自重.PerformLayout()
        Me.Pnl浮力.ResumeLayout(False)
        Me.Pnl浮力.PerformLayout()
        Me.Pnl慣性力.ResumeLayout(False)
        Me.Pnl慣性力.PerformLayout()
        Me.Pnl波圧.ResumeLayout(False)
        Me.Pnl波圧.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Pnl主働土圧.ResumeLayout(False)
        Me.Pnl主働土圧.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Pnl静水圧.ResumeLayout(False)
        Me.Pnl静水圧.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Pnl他外力集中1.ResumeLayout(False)
        Me.Pnl他外力集中1.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Pnl動水圧.ResumeLayout(False)
        Me.Pnl動水圧.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Pnl計.ResumeLayout(False)
        Me.Pnl計.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.GardeniaGRID_Bishop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GardeNia_GRID10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GardeNia_GRID8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GardeNia_GRID4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GardeNia_GRID各CaseKM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GardeNia_GRID1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GardeNia_GRID3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
