<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShindo
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで必要です"
    Private components As System.ComponentModel.IContainer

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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShindo))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tab_C006 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelHeight固定 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_gm01 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelHeight = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioSBaneSw0 = New System.Windows.Forms.RadioButton()
        Me.RadioSBaneSw1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioDoujiSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioDoujiSw0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RadioKhNbai2 = New System.Windows.Forms.RadioButton()
        Me.RadioKhNbai1 = New System.Windows.Forms.RadioButton()
        Me.txtRamuda24 = New System.Windows.Forms.TextBox()
        Me.LblD = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtLL = New System.Windows.Forms.TextBox()
        Me.LblB = New System.Windows.Forms.Label()
        Me.txtnn = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtBB = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDD = New System.Windows.Forms.TextBox()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.GroupBox60 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm11 = New System.Windows.Forms.Label()
        Me.Lbl_gm10 = New System.Windows.Forms.Label()
        Me.Lbl_gm09 = New System.Windows.Forms.Label()
        Me.Lbl_gm08 = New System.Windows.Forms.Label()
        Me.Txt_gm06 = New System.Windows.Forms.TextBox()
        Me.Txt_gm05 = New System.Windows.Forms.TextBox()
        Me.Txt_gm04 = New System.Windows.Forms.TextBox()
        Me.Txt_gm03 = New System.Windows.Forms.TextBox()
        Me.Txt_gm02 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm07 = New System.Windows.Forms.Label()
        Me.Lbl_gm06 = New System.Windows.Forms.Label()
        Me.Lbl_gm05 = New System.Windows.Forms.Label()
        Me.Lbl_gm04 = New System.Windows.Forms.Label()
        Me.Lbl_gm03 = New System.Windows.Forms.Label()
        Me.Btn_gm03 = New System.Windows.Forms.Button()
        Me.Btn_gm02 = New System.Windows.Forms.Button()
        Me.Cmb_gm = New System.Windows.Forms.ComboBox()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Btn_gm00_2 = New System.Windows.Forms.Button()
        Me.Txt_gm01 = New System.Windows.Forms.TextBox()
        Me.Btn_gm00_1 = New System.Windows.Forms.Button()
        Me.Lbl_gm01 = New System.Windows.Forms.Label()
        Me.Txt_gm00 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm00 = New System.Windows.Forms.Label()
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.Sb_V_gm = New System.Windows.Forms.VScrollBar()
        Me.Sb_H_gm = New System.Windows.Forms.HScrollBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LblTSFnl = New System.Windows.Forms.Label()
        Me.LblGalFnl = New System.Windows.Forms.Label()
        Me.LblSndFnl = New System.Windows.Forms.Label()
        Me.GroupBox採用値 = New System.Windows.Forms.GroupBox()
        Me.AeC_GRID堤体部バネ諸元 = New WindowsApplication1.AEC_GRID()
        Me.ToolStrip1.SuspendLayout()
        Me.Tab_C006.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelHeight固定.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelHeight.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox採用値.SuspendLayout()
        CType(Me.AeC_GRID堤体部バネ諸元, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(983, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "全体表示"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "拡大"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "縮小"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Tab_C006
        '
        Me.Tab_C006.Controls.Add(Me.Tab_P000)
        Me.Tab_C006.ItemSize = New System.Drawing.Size(155, 20)
        Me.Tab_C006.Location = New System.Drawing.Point(0, 23)
        Me.Tab_C006.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C006.Name = "Tab_C006"
        Me.Tab_C006.SelectedIndex = 0
        Me.Tab_C006.Size = New System.Drawing.Size(980, 650)
        Me.Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C006.TabIndex = 9
        '
        'Tab_P000
        '
        Me.Tab_P000.BackColor = System.Drawing.SystemColors.Control
        Me.Tab_P000.Controls.Add(Me.Bt_OK)
        Me.Tab_P000.Controls.Add(Me.GroupBox6)
        Me.Tab_P000.Controls.Add(Me.Bt_Cancel)
        Me.Tab_P000.Controls.Add(Me.GroupBox60)
        Me.Tab_P000.Controls.Add(Me.GroupBox59)
        Me.Tab_P000.Controls.Add(Me.Pic_gm)
        Me.Tab_P000.Controls.Add(Me.Sb_V_gm)
        Me.Tab_P000.Controls.Add(Me.Sb_H_gm)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(972, 622)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "設計震度の算定"
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(536, 578)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(300, 30)
        Me.Bt_OK.TabIndex = 4
        Me.Bt_OK.Text = "④OK(帳票作成)"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.GroupBox2)
        Me.GroupBox6.Controls.Add(Me.PanelHeight固定)
        Me.GroupBox6.Controls.Add(Me.Btn_gm01)
        Me.GroupBox6.Controls.Add(Me.Panel2)
        Me.GroupBox6.Controls.Add(Me.PanelHeight)
        Me.GroupBox6.Controls.Add(Me.GroupBox4)
        Me.GroupBox6.Controls.Add(Me.AeC_GRID堤体部バネ諸元)
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Controls.Add(Me.GroupBox3)
        Me.GroupBox6.Controls.Add(Me.txtRamuda24)
        Me.GroupBox6.Controls.Add(Me.LblD)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.txtLL)
        Me.GroupBox6.Controls.Add(Me.LblB)
        Me.GroupBox6.Controls.Add(Me.txtnn)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.txtBB)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.txtDD)
        Me.GroupBox6.Location = New System.Drawing.Point(528, 158)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(436, 409)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "堤体部バネ諸元"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(199, 96)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 15)
        Me.Label10.TabIndex = 368
        Me.Label10.Text = "※最下部注釈あり"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(280, 375)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(145, 12)
        Me.Label14.TabIndex = 365
        Me.Label14.Text = "※↓に隠しオプションあり！"
        Me.Label14.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(199, 24)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 15)
        Me.Label11.TabIndex = 367
        Me.Label11.Text = "※最下部注釈あり"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(12, 344)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(293, 15)
        Me.Label8.TabIndex = 366
        Me.Label8.Text = "※堤体幅D(m)、底面の土質諸元は重力式のみ"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(282, 147)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(137, 91)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Kの計算方法"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 62)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "5：道示E0値→K"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 44)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "4：道示N値→K"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 25)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "1：入力値"
        '
        'PanelHeight固定
        '
        Me.PanelHeight固定.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelHeight固定.Controls.Add(Me.Label1)
        Me.PanelHeight固定.Location = New System.Drawing.Point(8, 246)
        Me.PanelHeight固定.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelHeight固定.Name = "PanelHeight固定"
        Me.PanelHeight固定.Size = New System.Drawing.Size(75, 48)
        Me.PanelHeight固定.TabIndex = 363
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "土質諸元"
        '
        'Btn_gm01
        '
        Me.Btn_gm01.Location = New System.Drawing.Point(8, 363)
        Me.Btn_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm01.Name = "Btn_gm01"
        Me.Btn_gm01.Size = New System.Drawing.Size(416, 32)
        Me.Btn_gm01.TabIndex = 8
        Me.Btn_gm01.Text = "③固有周期の算定"
        Me.ToolTip1.SetToolTip(Me.Btn_gm01, "フレーム計算により固有周期を算定します")
        Me.Btn_gm01.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(8, 316)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(75, 24)
        Me.Panel2.TabIndex = 311
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 4)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "側面(Kh)"
        '
        'PanelHeight
        '
        Me.PanelHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelHeight.Controls.Add(Me.Label6)
        Me.PanelHeight.Location = New System.Drawing.Point(8, 293)
        Me.PanelHeight.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelHeight.Name = "PanelHeight"
        Me.PanelHeight.Size = New System.Drawing.Size(75, 24)
        Me.PanelHeight.TabIndex = 310
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 4)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "底面(Kv)"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioSBaneSw0)
        Me.GroupBox4.Controls.Add(Me.RadioSBaneSw1)
        Me.GroupBox4.Location = New System.Drawing.Point(136, 147)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(137, 91)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "側面のバネの考慮"
        '
        'RadioSBaneSw0
        '
        Me.RadioSBaneSw0.AutoSize = True
        Me.RadioSBaneSw0.Location = New System.Drawing.Point(16, 46)
        Me.RadioSBaneSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSBaneSw0.Name = "RadioSBaneSw0"
        Me.RadioSBaneSw0.Size = New System.Drawing.Size(91, 19)
        Me.RadioSBaneSw0.TabIndex = 3
        Me.RadioSBaneSw0.TabStop = True
        Me.RadioSBaneSw0.Text = "考慮しない"
        Me.RadioSBaneSw0.UseVisualStyleBackColor = True
        '
        'RadioSBaneSw1
        '
        Me.RadioSBaneSw1.AutoSize = True
        Me.RadioSBaneSw1.Location = New System.Drawing.Point(16, 24)
        Me.RadioSBaneSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSBaneSw1.Name = "RadioSBaneSw1"
        Me.RadioSBaneSw1.Size = New System.Drawing.Size(79, 19)
        Me.RadioSBaneSw1.TabIndex = 2
        Me.RadioSBaneSw1.TabStop = True
        Me.RadioSBaneSw1.Text = "考慮する"
        Me.RadioSBaneSw1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioDoujiSw1)
        Me.GroupBox5.Controls.Add(Me.RadioDoujiSw0)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 145)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(117, 91)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "kv,ksの算定式"
        '
        'RadioDoujiSw1
        '
        Me.RadioDoujiSw1.AutoSize = True
        Me.RadioDoujiSw1.Location = New System.Drawing.Point(16, 48)
        Me.RadioDoujiSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDoujiSw1.Name = "RadioDoujiSw1"
        Me.RadioDoujiSw1.Size = New System.Drawing.Size(81, 19)
        Me.RadioDoujiSw1.TabIndex = 3
        Me.RadioDoujiSw1.TabStop = True
        Me.RadioDoujiSw1.Text = "道示H29"
        Me.RadioDoujiSw1.UseVisualStyleBackColor = True
        '
        'RadioDoujiSw0
        '
        Me.RadioDoujiSw0.AutoSize = True
        Me.RadioDoujiSw0.Location = New System.Drawing.Point(16, 24)
        Me.RadioDoujiSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDoujiSw0.Name = "RadioDoujiSw0"
        Me.RadioDoujiSw0.Size = New System.Drawing.Size(81, 19)
        Me.RadioDoujiSw0.TabIndex = 2
        Me.RadioDoujiSw0.TabStop = True
        Me.RadioDoujiSw0.Text = "道示H24"
        Me.RadioDoujiSw0.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.RadioKhNbai2)
        Me.GroupBox3.Controls.Add(Me.RadioKhNbai1)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 454)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(252, 68)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "地盤反力係数の算出値をn倍する"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(19, 48)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 15)
        Me.Label7.TabIndex = 258
        Me.Label7.Text = "※非表示(2倍固定)"
        '
        'RadioKhNbai2
        '
        Me.RadioKhNbai2.AutoSize = True
        Me.RadioKhNbai2.Location = New System.Drawing.Point(119, 29)
        Me.RadioKhNbai2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKhNbai2.Name = "RadioKhNbai2"
        Me.RadioKhNbai2.Size = New System.Drawing.Size(48, 19)
        Me.RadioKhNbai2.TabIndex = 3
        Me.RadioKhNbai2.TabStop = True
        Me.RadioKhNbai2.Text = "2倍"
        Me.RadioKhNbai2.UseVisualStyleBackColor = True
        '
        'RadioKhNbai1
        '
        Me.RadioKhNbai1.AutoSize = True
        Me.RadioKhNbai1.Location = New System.Drawing.Point(21, 29)
        Me.RadioKhNbai1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKhNbai1.Name = "RadioKhNbai1"
        Me.RadioKhNbai1.Size = New System.Drawing.Size(55, 19)
        Me.RadioKhNbai1.TabIndex = 2
        Me.RadioKhNbai1.TabStop = True
        Me.RadioKhNbai1.Text = "等倍"
        Me.RadioKhNbai1.UseVisualStyleBackColor = True
        '
        'txtRamuda24
        '
        Me.txtRamuda24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRamuda24.Location = New System.Drawing.Point(333, 21)
        Me.txtRamuda24.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRamuda24.Name = "txtRamuda24"
        Me.txtRamuda24.Size = New System.Drawing.Size(91, 22)
        Me.txtRamuda24.TabIndex = 0
        '
        'LblD
        '
        Me.LblD.AutoSize = True
        Me.LblD.Location = New System.Drawing.Point(8, 48)
        Me.LblD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblD.Name = "LblD"
        Me.LblD.Size = New System.Drawing.Size(83, 15)
        Me.LblD.TabIndex = 257
        Me.LblD.Text = "堤体幅D(m)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 24)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(188, 15)
        Me.Label9.TabIndex = 258
        Me.Label9.Text = "ks=λkvのλ(通常1/3～1/4)"
        '
        'txtLL
        '
        Me.txtLL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtLL.Location = New System.Drawing.Point(333, 117)
        Me.txtLL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLL.Name = "txtLL"
        Me.txtLL.Size = New System.Drawing.Size(91, 22)
        Me.txtLL.TabIndex = 4
        '
        'LblB
        '
        Me.LblB.AutoSize = True
        Me.LblB.Location = New System.Drawing.Point(8, 72)
        Me.LblB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblB.Name = "LblB"
        Me.LblB.Size = New System.Drawing.Size(94, 15)
        Me.LblB.TabIndex = 255
        Me.LblB.Text = "奥行き幅B(m)"
        '
        'txtnn
        '
        Me.txtnn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtnn.Location = New System.Drawing.Point(333, 93)
        Me.txtnn.Margin = New System.Windows.Forms.Padding(4)
        Me.txtnn.Name = "txtnn"
        Me.txtnn.Size = New System.Drawing.Size(91, 22)
        Me.txtnn.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 96)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(149, 15)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "1ユニットの幅Be=nBのn"
        '
        'txtBB
        '
        Me.txtBB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBB.Location = New System.Drawing.Point(333, 69)
        Me.txtBB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBB.Name = "txtBB"
        Me.txtBB.Size = New System.Drawing.Size(91, 22)
        Me.txtBB.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 120)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 15)
        Me.Label13.TabIndex = 259
        Me.Label13.Text = "堤体土被り厚L(m)"
        '
        'txtDD
        '
        Me.txtDD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDD.Location = New System.Drawing.Point(333, 45)
        Me.txtDD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDD.Name = "txtDD"
        Me.txtDD.Size = New System.Drawing.Size(91, 22)
        Me.txtDD.TabIndex = 1
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Bt_Cancel.Location = New System.Drawing.Point(844, 578)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(108, 30)
        Me.Bt_Cancel.TabIndex = 5
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.GroupBox採用値)
        Me.GroupBox60.Controls.Add(Me.Lbl_gm11)
        Me.GroupBox60.Controls.Add(Me.Lbl_gm10)
        Me.GroupBox60.Controls.Add(Me.Lbl_gm09)
        Me.GroupBox60.Controls.Add(Me.Lbl_gm08)
        Me.GroupBox60.Controls.Add(Me.Txt_gm06)
        Me.GroupBox60.Controls.Add(Me.Txt_gm05)
        Me.GroupBox60.Controls.Add(Me.Txt_gm04)
        Me.GroupBox60.Controls.Add(Me.Txt_gm03)
        Me.GroupBox60.Controls.Add(Me.Txt_gm02)
        Me.GroupBox60.Controls.Add(Me.Lbl_gm07)
        Me.GroupBox60.Controls.Add(Me.Lbl_gm06)
        Me.GroupBox60.Controls.Add(Me.Lbl_gm05)
        Me.GroupBox60.Controls.Add(Me.Lbl_gm04)
        Me.GroupBox60.Controls.Add(Me.Lbl_gm03)
        Me.GroupBox60.Controls.Add(Me.Btn_gm03)
        Me.GroupBox60.Controls.Add(Me.Btn_gm02)
        Me.GroupBox60.Controls.Add(Me.Cmb_gm)
        Me.GroupBox60.Location = New System.Drawing.Point(28, 476)
        Me.GroupBox60.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Size = New System.Drawing.Size(491, 138)
        Me.GroupBox60.TabIndex = 3
        Me.GroupBox60.TabStop = False
        '
        'Lbl_gm11
        '
        Me.Lbl_gm11.AutoSize = True
        Me.Lbl_gm11.Location = New System.Drawing.Point(262, 88)
        Me.Lbl_gm11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm11.Name = "Lbl_gm11"
        Me.Lbl_gm11.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_gm11.TabIndex = 19
        Me.Lbl_gm11.Text = "(gal)"
        '
        'Lbl_gm10
        '
        Me.Lbl_gm10.AutoSize = True
        Me.Lbl_gm10.Location = New System.Drawing.Point(273, 64)
        Me.Lbl_gm10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm10.Name = "Lbl_gm10"
        Me.Lbl_gm10.Size = New System.Drawing.Size(24, 15)
        Me.Lbl_gm10.TabIndex = 18
        Me.Lbl_gm10.Text = "(s)"
        '
        'Lbl_gm09
        '
        Me.Lbl_gm09.AutoSize = True
        Me.Lbl_gm09.Location = New System.Drawing.Point(243, 40)
        Me.Lbl_gm09.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm09.Name = "Lbl_gm09"
        Me.Lbl_gm09.Size = New System.Drawing.Size(53, 15)
        Me.Lbl_gm09.TabIndex = 17
        Me.Lbl_gm09.Text = "(kN/m)"
        '
        'Lbl_gm08
        '
        Me.Lbl_gm08.AutoSize = True
        Me.Lbl_gm08.Location = New System.Drawing.Point(263, 16)
        Me.Lbl_gm08.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm08.Name = "Lbl_gm08"
        Me.Lbl_gm08.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_gm08.TabIndex = 16
        Me.Lbl_gm08.Text = "(kN)"
        '
        'Txt_gm06
        '
        Me.Txt_gm06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm06.Location = New System.Drawing.Point(300, 109)
        Me.Txt_gm06.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm06.Name = "Txt_gm06"
        Me.Txt_gm06.Size = New System.Drawing.Size(84, 22)
        Me.Txt_gm06.TabIndex = 7
        '
        'Txt_gm05
        '
        Me.Txt_gm05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm05.Location = New System.Drawing.Point(300, 85)
        Me.Txt_gm05.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm05.Name = "Txt_gm05"
        Me.Txt_gm05.Size = New System.Drawing.Size(84, 22)
        Me.Txt_gm05.TabIndex = 6
        '
        'Txt_gm04
        '
        Me.Txt_gm04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm04.Location = New System.Drawing.Point(300, 61)
        Me.Txt_gm04.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm04.Name = "Txt_gm04"
        Me.Txt_gm04.Size = New System.Drawing.Size(84, 22)
        Me.Txt_gm04.TabIndex = 5
        '
        'Txt_gm03
        '
        Me.Txt_gm03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm03.Location = New System.Drawing.Point(300, 37)
        Me.Txt_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm03.Name = "Txt_gm03"
        Me.Txt_gm03.Size = New System.Drawing.Size(84, 22)
        Me.Txt_gm03.TabIndex = 4
        '
        'Txt_gm02
        '
        Me.Txt_gm02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm02.Location = New System.Drawing.Point(300, 13)
        Me.Txt_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm02.Name = "Txt_gm02"
        Me.Txt_gm02.Size = New System.Drawing.Size(84, 22)
        Me.Txt_gm02.TabIndex = 3
        '
        'Lbl_gm07
        '
        Me.Lbl_gm07.AutoSize = True
        Me.Lbl_gm07.Location = New System.Drawing.Point(172, 112)
        Me.Lbl_gm07.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm07.Name = "Lbl_gm07"
        Me.Lbl_gm07.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_gm07.TabIndex = 10
        Me.Lbl_gm07.Text = "震度の特性値"
        '
        'Lbl_gm06
        '
        Me.Lbl_gm06.AutoSize = True
        Me.Lbl_gm06.Location = New System.Drawing.Point(172, 88)
        Me.Lbl_gm06.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm06.Name = "Lbl_gm06"
        Me.Lbl_gm06.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm06.TabIndex = 9
        Me.Lbl_gm06.Text = "応答加速度"
        '
        'Lbl_gm05
        '
        Me.Lbl_gm05.AutoSize = True
        Me.Lbl_gm05.Location = New System.Drawing.Point(172, 64)
        Me.Lbl_gm05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm05.Name = "Lbl_gm05"
        Me.Lbl_gm05.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm05.TabIndex = 8
        Me.Lbl_gm05.Text = "固有周期"
        '
        'Lbl_gm04
        '
        Me.Lbl_gm04.AutoSize = True
        Me.Lbl_gm04.Location = New System.Drawing.Point(172, 40)
        Me.Lbl_gm04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm04.Name = "Lbl_gm04"
        Me.Lbl_gm04.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_gm04.TabIndex = 7
        Me.Lbl_gm04.Text = "バネ定数"
        '
        'Lbl_gm03
        '
        Me.Lbl_gm03.AutoSize = True
        Me.Lbl_gm03.Location = New System.Drawing.Point(172, 16)
        Me.Lbl_gm03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm03.Name = "Lbl_gm03"
        Me.Lbl_gm03.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm03.TabIndex = 6
        Me.Lbl_gm03.Text = "自重"
        '
        'Btn_gm03
        '
        Me.Btn_gm03.Location = New System.Drawing.Point(130, 40)
        Me.Btn_gm03.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm03.Name = "Btn_gm03"
        Me.Btn_gm03.Size = New System.Drawing.Size(31, 23)
        Me.Btn_gm03.TabIndex = 2
        Me.Btn_gm03.Text = ">"
        Me.Btn_gm03.UseVisualStyleBackColor = True
        '
        'Btn_gm02
        '
        Me.Btn_gm02.Location = New System.Drawing.Point(99, 40)
        Me.Btn_gm02.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm02.Name = "Btn_gm02"
        Me.Btn_gm02.Size = New System.Drawing.Size(31, 23)
        Me.Btn_gm02.TabIndex = 1
        Me.Btn_gm02.Text = "<"
        Me.Btn_gm02.UseVisualStyleBackColor = True
        '
        'Cmb_gm
        '
        Me.Cmb_gm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm.FormattingEnabled = True
        Me.Cmb_gm.Items.AddRange(New Object() {"検討方向：海→", "検討方向：←陸"})
        Me.Cmb_gm.Location = New System.Drawing.Point(8, 13)
        Me.Cmb_gm.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm.Name = "Cmb_gm"
        Me.Cmb_gm.Size = New System.Drawing.Size(153, 23)
        Me.Cmb_gm.TabIndex = 0
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.Label15)
        Me.GroupBox59.Controls.Add(Me.Btn_gm00_2)
        Me.GroupBox59.Controls.Add(Me.Txt_gm01)
        Me.GroupBox59.Controls.Add(Me.Btn_gm00_1)
        Me.GroupBox59.Controls.Add(Me.Lbl_gm01)
        Me.GroupBox59.Controls.Add(Me.Txt_gm00)
        Me.GroupBox59.Controls.Add(Me.Lbl_gm00)
        Me.GroupBox59.Location = New System.Drawing.Point(528, 12)
        Me.GroupBox59.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Size = New System.Drawing.Size(436, 138)
        Me.GroupBox59.TabIndex = 0
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "出力波形の読込"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 75)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 15)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "出力波形読込"
        '
        'Btn_gm00_2
        '
        Me.Btn_gm00_2.Location = New System.Drawing.Point(159, 98)
        Me.Btn_gm00_2.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm00_2.Name = "Btn_gm00_2"
        Me.Btn_gm00_2.Size = New System.Drawing.Size(237, 32)
        Me.Btn_gm00_2.TabIndex = 20
        Me.Btn_gm00_2.Tag = "1"
        Me.Btn_gm00_2.Text = "②「FLIP〔24〕」"
        Me.ToolTip1.SetToolTip(Me.Btn_gm00_2, "地震波形を読み込み加速度応答スペクトルを算出します")
        Me.Btn_gm00_2.UseVisualStyleBackColor = True
        '
        'Txt_gm01
        '
        Me.Txt_gm01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm01.Location = New System.Drawing.Point(333, 36)
        Me.Txt_gm01.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm01.Name = "Txt_gm01"
        Me.Txt_gm01.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm01.TabIndex = 1
        '
        'Btn_gm00_1
        '
        Me.Btn_gm00_1.Location = New System.Drawing.Point(159, 66)
        Me.Btn_gm00_1.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm00_1.Name = "Btn_gm00_1"
        Me.Btn_gm00_1.Size = New System.Drawing.Size(237, 32)
        Me.Btn_gm00_1.TabIndex = 1
        Me.Btn_gm00_1.Tag = "0"
        Me.Btn_gm00_1.Text = "②「照査用震度算出」"
        Me.ToolTip1.SetToolTip(Me.Btn_gm00_1, "地震波形を読み込み加速度応答スペクトルを算出します")
        Me.Btn_gm00_1.UseVisualStyleBackColor = True
        '
        'Lbl_gm01
        '
        Me.Lbl_gm01.AutoSize = True
        Me.Lbl_gm01.Location = New System.Drawing.Point(16, 40)
        Me.Lbl_gm01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm01.Name = "Lbl_gm01"
        Me.Lbl_gm01.Size = New System.Drawing.Size(84, 15)
        Me.Lbl_gm01.TabIndex = 2
        Me.Lbl_gm01.Text = "時間間隔(s)"
        '
        'Txt_gm00
        '
        Me.Txt_gm00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm00.Location = New System.Drawing.Point(333, 13)
        Me.Txt_gm00.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_gm00.Name = "Txt_gm00"
        Me.Txt_gm00.Size = New System.Drawing.Size(91, 22)
        Me.Txt_gm00.TabIndex = 0
        '
        'Lbl_gm00
        '
        Me.Lbl_gm00.AutoSize = True
        Me.Lbl_gm00.Location = New System.Drawing.Point(16, 16)
        Me.Lbl_gm00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm00.Name = "Lbl_gm00"
        Me.Lbl_gm00.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm00.TabIndex = 0
        Me.Lbl_gm00.Text = "減衰定数"
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(28, 28)
        Me.Pic_gm.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(473, 418)
        Me.Pic_gm.TabIndex = 13
        Me.Pic_gm.TabStop = False
        '
        'Sb_V_gm
        '
        Me.Sb_V_gm.Location = New System.Drawing.Point(28, 7)
        Me.Sb_V_gm.Minimum = -100
        Me.Sb_V_gm.Name = "Sb_V_gm"
        Me.Sb_V_gm.Size = New System.Drawing.Size(473, 463)
        Me.Sb_V_gm.TabIndex = 0
        '
        'Sb_H_gm
        '
        Me.Sb_H_gm.Location = New System.Drawing.Point(7, 28)
        Me.Sb_H_gm.Minimum = -100
        Me.Sb_H_gm.Name = "Sb_H_gm"
        Me.Sb_H_gm.Size = New System.Drawing.Size(512, 444)
        Me.Sb_H_gm.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 675)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(983, 22)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'LblTSFnl
        '
        Me.LblTSFnl.AutoSize = True
        Me.LblTSFnl.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblTSFnl.Location = New System.Drawing.Point(18, 24)
        Me.LblTSFnl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTSFnl.Name = "LblTSFnl"
        Me.LblTSFnl.Size = New System.Drawing.Size(47, 15)
        Me.LblTSFnl.TabIndex = 21
        Me.LblTSFnl.Text = "-----"
        '
        'LblGalFnl
        '
        Me.LblGalFnl.AutoSize = True
        Me.LblGalFnl.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblGalFnl.Location = New System.Drawing.Point(18, 48)
        Me.LblGalFnl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblGalFnl.Name = "LblGalFnl"
        Me.LblGalFnl.Size = New System.Drawing.Size(47, 15)
        Me.LblGalFnl.TabIndex = 22
        Me.LblGalFnl.Text = "-----"
        '
        'LblSndFnl
        '
        Me.LblSndFnl.AutoSize = True
        Me.LblSndFnl.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSndFnl.Location = New System.Drawing.Point(18, 72)
        Me.LblSndFnl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSndFnl.Name = "LblSndFnl"
        Me.LblSndFnl.Size = New System.Drawing.Size(47, 15)
        Me.LblSndFnl.TabIndex = 23
        Me.LblSndFnl.Text = "-----"
        '
        'GroupBox採用値
        '
        Me.GroupBox採用値.Controls.Add(Me.LblSndFnl)
        Me.GroupBox採用値.Controls.Add(Me.LblGalFnl)
        Me.GroupBox採用値.Controls.Add(Me.LblTSFnl)
        Me.GroupBox採用値.Location = New System.Drawing.Point(391, 40)
        Me.GroupBox採用値.Name = "GroupBox採用値"
        Me.GroupBox採用値.Size = New System.Drawing.Size(93, 91)
        Me.GroupBox採用値.TabIndex = 14
        Me.GroupBox採用値.TabStop = False
        Me.GroupBox採用値.Text = "採用値"
        '
        'AeC_GRID堤体部バネ諸元
        '
        Me.AeC_GRID堤体部バネ諸元.AEC_Cell_Col_Flg = True
        Me.AeC_GRID堤体部バネ諸元.AEC_Cell_EditFlg = True
        Me.AeC_GRID堤体部バネ諸元.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID堤体部バネ諸元.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID堤体部バネ諸元.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID堤体部バネ諸元.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID堤体部バネ諸元.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID堤体部バネ諸元.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID堤体部バネ諸元.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID堤体部バネ諸元.AEC_EnterFlg = False
        Me.AeC_GRID堤体部バネ諸元.AEC_GridName = ""
        Me.AeC_GRID堤体部バネ諸元.AEC_Gyo_CFlg = False
        Me.AeC_GRID堤体部バネ諸元.AEC_Gyo_Nmax = 0
        Me.AeC_GRID堤体部バネ諸元.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID堤体部バネ諸元.AEC_HelpMsgFlag = False
        Me.AeC_GRID堤体部バネ諸元.Aec_Img_Click_Flg = True
        Me.AeC_GRID堤体部バネ諸元.AEC_Img_Enb_Change = 0
        Me.AeC_GRID堤体部バネ諸元.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID堤体部バネ諸元.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID堤体部バネ諸元.AEC_LineMenuFlag = False
        Me.AeC_GRID堤体部バネ諸元.AEC_LineNoFlag = False
        Me.AeC_GRID堤体部バネ諸元.AEC_ReadOnly_Flg = False
        Me.AeC_GRID堤体部バネ諸元.AEC_RowCount = 0
        Me.AeC_GRID堤体部バネ諸元.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID堤体部バネ諸元.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID堤体部バネ諸元.AllowUserToAddRows = False
        Me.AeC_GRID堤体部バネ諸元.AllowUserToDeleteRows = False
        Me.AeC_GRID堤体部バネ諸元.AllowUserToResizeColumns = False
        Me.AeC_GRID堤体部バネ諸元.AllowUserToResizeRows = False
        Me.AeC_GRID堤体部バネ諸元.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID堤体部バネ諸元.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID堤体部バネ諸元.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID堤体部バネ諸元.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID堤体部バネ諸元.Location = New System.Drawing.Point(82, 246)
        Me.AeC_GRID堤体部バネ諸元.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID堤体部バネ諸元.Name = "AeC_GRID堤体部バネ諸元"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID堤体部バネ諸元.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID堤体部バネ諸元.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID堤体部バネ諸元.RowTemplate.Height = 18
        Me.AeC_GRID堤体部バネ諸元.ShowCellToolTips = False
        Me.AeC_GRID堤体部バネ諸元.Size = New System.Drawing.Size(303, 94)
        Me.AeC_GRID堤体部バネ諸元.TabIndex = 7
        '
        'frmShindo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bt_Cancel
        Me.ClientSize = New System.Drawing.Size(983, 697)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Tab_C006)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShindo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設計震度の算定"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Tab_C006.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelHeight固定.ResumeLayout(False)
        Me.PanelHeight固定.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelHeight.ResumeLayout(False)
        Me.PanelHeight.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox採用値.ResumeLayout(False)
        Me.GroupBox採用値.PerformLayout()
        CType(Me.AeC_GRID堤体部バネ諸元, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tab_C006 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox60 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm01 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm00_1 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm03 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm02 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents Pic_gm As System.Windows.Forms.PictureBox
    Friend WithEvents Sb_V_gm As System.Windows.Forms.VScrollBar
    Friend WithEvents Sb_H_gm As System.Windows.Forms.HScrollBar
    Friend WithEvents Txt_gm00 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm00 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm01 As System.Windows.Forms.Label
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents Txt_gm06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm02 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm08 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanelHeight固定 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelHeight As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID堤体部バネ諸元 As WindowsApplication1.AEC_GRID
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RadioKhNbai2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioKhNbai1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioSBaneSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSBaneSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtRamuda24 As System.Windows.Forms.TextBox
    Friend WithEvents LblD As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLL As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioDoujiSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioDoujiSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents LblB As System.Windows.Forms.Label
    Friend WithEvents txtnn As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtBB As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDD As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm00_2 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblSndFnl As System.Windows.Forms.Label
    Friend WithEvents LblGalFnl As System.Windows.Forms.Label
    Friend WithEvents LblTSFnl As System.Windows.Forms.Label
    Friend WithEvents GroupBox採用値 As System.Windows.Forms.GroupBox
#End Region
End Class
