<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm土圧詳細
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm土圧詳細))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel壁面傾斜角 = New System.Windows.Forms.Panel()
        Me.Txt震度入力陸側 = New System.Windows.Forms.TextBox()
        Me.Txt震度入力海側 = New System.Windows.Forms.TextBox()
        Me.Radio震度荒井横井 = New System.Windows.Forms.RadioButton()
        Me.Radio震度入力 = New System.Windows.Forms.RadioButton()
        Me.Group見かけの震度 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Radio震度二健 = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtDeltaR1 = New System.Windows.Forms.TextBox()
        Me.txtDeltaR0 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDeltaU1 = New System.Windows.Forms.TextBox()
        Me.txtDeltaU0 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Lblδ陸側主働 = New System.Windows.Forms.Label()
        Me.Lblδ海側主働 = New System.Windows.Forms.Label()
        Me.Lblδ陸側受働 = New System.Windows.Forms.Label()
        Me.Lblδ海側受働 = New System.Windows.Forms.Label()
        Me.txtDeltaR2J = New System.Windows.Forms.TextBox()
        Me.txtDeltaU0J = New System.Windows.Forms.TextBox()
        Me.txtDeltaU1J = New System.Windows.Forms.TextBox()
        Me.txtDeltaR1J = New System.Windows.Forms.TextBox()
        Me.txtDeltaU2J = New System.Windows.Forms.TextBox()
        Me.txtDeltaR0J = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDeltaR2 = New System.Windows.Forms.TextBox()
        Me.txtDeltaU2 = New System.Windows.Forms.TextBox()
        Me.Groupθの補正 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Radioθ補正あり = New System.Windows.Forms.RadioButton()
        Me.Radioθ補正なし = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TxtTeigenRitu = New System.Windows.Forms.TextBox()
        Me.RadioTeigenSw2 = New System.Windows.Forms.RadioButton()
        Me.RadioTeigenSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioTeigenSw0 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel壁面傾斜角.SuspendLayout()
        Me.Group見かけの震度.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Groupθの補正.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(204, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 15)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "β(度)"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(376, 39)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 22)
        Me.TextBox1.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(287, 39)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 22)
        Me.TextBox2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 44)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 15)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "地表面傾斜角(仰角＋)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(29, 31)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(298, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "※土圧作用点(開始、終了)を使用しています"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(187, 8)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "α(度)"
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(359, 4)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 22)
        Me.TextBox3.TabIndex = 1
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(269, 4)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 22)
        Me.TextBox4.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "壁面傾斜角"
        Me.Label6.Visible = False
        '
        'Panel壁面傾斜角
        '
        Me.Panel壁面傾斜角.Controls.Add(Me.Label4)
        Me.Panel壁面傾斜角.Controls.Add(Me.Label5)
        Me.Panel壁面傾斜角.Controls.Add(Me.TextBox3)
        Me.Panel壁面傾斜角.Controls.Add(Me.TextBox4)
        Me.Panel壁面傾斜角.Controls.Add(Me.Label6)
        Me.Panel壁面傾斜角.Location = New System.Drawing.Point(17, 374)
        Me.Panel壁面傾斜角.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel壁面傾斜角.Name = "Panel壁面傾斜角"
        Me.Panel壁面傾斜角.Size = New System.Drawing.Size(461, 62)
        Me.Panel壁面傾斜角.TabIndex = 12
        '
        'Txt震度入力陸側
        '
        Me.Txt震度入力陸側.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt震度入力陸側.Location = New System.Drawing.Point(360, 78)
        Me.Txt震度入力陸側.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt震度入力陸側.Name = "Txt震度入力陸側"
        Me.Txt震度入力陸側.Size = New System.Drawing.Size(80, 22)
        Me.Txt震度入力陸側.TabIndex = 4
        '
        'Txt震度入力海側
        '
        Me.Txt震度入力海側.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt震度入力海側.Location = New System.Drawing.Point(271, 78)
        Me.Txt震度入力海側.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt震度入力海側.Name = "Txt震度入力海側"
        Me.Txt震度入力海側.Size = New System.Drawing.Size(80, 22)
        Me.Txt震度入力海側.TabIndex = 3
        '
        'Radio震度荒井横井
        '
        Me.Radio震度荒井横井.AutoSize = True
        Me.Radio震度荒井横井.Location = New System.Drawing.Point(27, 26)
        Me.Radio震度荒井横井.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio震度荒井横井.Name = "Radio震度荒井横井"
        Me.Radio震度荒井横井.Size = New System.Drawing.Size(150, 19)
        Me.Radio震度荒井横井.TabIndex = 0
        Me.Radio震度荒井横井.TabStop = True
        Me.Radio震度荒井横井.Text = "荒井・横井の提案式"
        Me.Radio震度荒井横井.UseVisualStyleBackColor = True
        '
        'Radio震度入力
        '
        Me.Radio震度入力.AutoSize = True
        Me.Radio震度入力.Location = New System.Drawing.Point(27, 79)
        Me.Radio震度入力.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio震度入力.Name = "Radio震度入力"
        Me.Radio震度入力.Size = New System.Drawing.Size(111, 19)
        Me.Radio震度入力.TabIndex = 2
        Me.Radio震度入力.TabStop = True
        Me.Radio震度入力.Text = "入力値を使用"
        Me.Radio震度入力.UseVisualStyleBackColor = True
        '
        'Group見かけの震度
        '
        Me.Group見かけの震度.Controls.Add(Me.Label22)
        Me.Group見かけの震度.Controls.Add(Me.Radio震度二健)
        Me.Group見かけの震度.Controls.Add(Me.Label24)
        Me.Group見かけの震度.Controls.Add(Me.Label25)
        Me.Group見かけの震度.Controls.Add(Me.Txt震度入力陸側)
        Me.Group見かけの震度.Controls.Add(Me.Txt震度入力海側)
        Me.Group見かけの震度.Controls.Add(Me.Radio震度荒井横井)
        Me.Group見かけの震度.Controls.Add(Me.Radio震度入力)
        Me.Group見かけの震度.Location = New System.Drawing.Point(16, 435)
        Me.Group見かけの震度.Margin = New System.Windows.Forms.Padding(4)
        Me.Group見かけの震度.Name = "Group見かけの震度"
        Me.Group見かけの震度.Padding = New System.Windows.Forms.Padding(4)
        Me.Group見かけの震度.Size = New System.Drawing.Size(445, 115)
        Me.Group見かけの震度.TabIndex = 13
        Me.Group見かけの震度.TabStop = False
        Me.Group見かけの震度.Text = "見かけの震度k'"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(157, 54)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(136, 12)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "※横にくさびオプションあり"
        Me.Label22.Visible = False
        '
        'Radio震度二健
        '
        Me.Radio震度二健.AutoSize = True
        Me.Radio震度二健.Location = New System.Drawing.Point(27, 52)
        Me.Radio震度二健.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio震度二健.Name = "Radio震度二健"
        Me.Radio震度二健.Size = New System.Drawing.Size(112, 19)
        Me.Radio震度二健.TabIndex = 1
        Me.Radio震度二健.TabStop = True
        Me.Radio震度二健.Text = "二建の提案式"
        Me.Radio震度二健.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(365, 52)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 15)
        Me.Label24.TabIndex = 81
        Me.Label24.Text = "陸側"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(273, 52)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 15)
        Me.Label25.TabIndex = 80
        Me.Label25.Text = "海側"
        '
        'txtDeltaR1
        '
        Me.txtDeltaR1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaR1.Location = New System.Drawing.Point(186, 70)
        Me.txtDeltaR1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaR1.Name = "txtDeltaR1"
        Me.txtDeltaR1.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaR1.TabIndex = 5
        '
        'txtDeltaR0
        '
        Me.txtDeltaR0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaR0.Location = New System.Drawing.Point(186, 42)
        Me.txtDeltaR0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaR0.Name = "txtDeltaR0"
        Me.txtDeltaR0.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaR0.TabIndex = 1
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(376, 96)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(80, 22)
        Me.TextBox11.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(380, 20)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 15)
        Me.Label11.TabIndex = 79
        Me.Label11.Text = "陸側"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(288, 20)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 15)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "海側"
        '
        'txtDeltaU1
        '
        Me.txtDeltaU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaU1.Location = New System.Drawing.Point(97, 70)
        Me.txtDeltaU1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaU1.Name = "txtDeltaU1"
        Me.txtDeltaU1.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaU1.TabIndex = 4
        '
        'txtDeltaU0
        '
        Me.txtDeltaU0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaU0.Location = New System.Drawing.Point(97, 42)
        Me.txtDeltaU0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaU0.Name = "txtDeltaU0"
        Me.txtDeltaU0.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaU0.TabIndex = 0
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(287, 96)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(80, 22)
        Me.TextBox14.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 100)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 15)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "内部摩擦角"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(204, 100)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 15)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Φ上層(度)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Panel壁面傾斜角)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.TextBox12)
        Me.GroupBox2.Controls.Add(Me.TextBox13)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.TextBox14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Groupθの補正)
        Me.GroupBox2.Controls.Add(Me.Group見かけの震度)
        Me.GroupBox2.Location = New System.Drawing.Point(397, 11)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(485, 569)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "土質条件"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 196)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(141, 15)
        Me.Label10.TabIndex = 90
        Me.Label10.Text = "上載荷重 ω(kN/m2)"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(287, 190)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(171, 29)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "詳細"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(25, 158)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 15)
        Me.Label16.TabIndex = 88
        Me.Label16.Text = "土層境界標高(m)"
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(376, 154)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(80, 22)
        Me.TextBox12.TabIndex = 9
        '
        'TextBox13
        '
        Me.TextBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(287, 154)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(80, 22)
        Me.TextBox13.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(204, 129)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 15)
        Me.Label15.TabIndex = 85
        Me.Label15.Text = "Φ下層(度)"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(376, 125)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(80, 22)
        Me.TextBox9.TabIndex = 7
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(287, 125)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 22)
        Me.TextBox10.TabIndex = 6
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"単層", "２層"})
        Me.ComboBox2.Location = New System.Drawing.Point(376, 66)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(80, 23)
        Me.ComboBox2.TabIndex = 3
        Me.ComboBox2.Tag = "陸側"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"単層", "２層"})
        Me.ComboBox1.Location = New System.Drawing.Point(287, 66)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 23)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.Tag = "海側"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 70)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 15)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "土層"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Lblδ陸側主働)
        Me.GroupBox6.Controls.Add(Me.Lblδ陸側受働)
        Me.GroupBox6.Controls.Add(Me.Lblδ海側受働)
        Me.GroupBox6.Controls.Add(Me.Lblδ海側主働)
        Me.GroupBox6.Controls.Add(Me.txtDeltaR2J)
        Me.GroupBox6.Controls.Add(Me.txtDeltaU0J)
        Me.GroupBox6.Controls.Add(Me.txtDeltaU1J)
        Me.GroupBox6.Controls.Add(Me.txtDeltaR1J)
        Me.GroupBox6.Controls.Add(Me.txtDeltaU2J)
        Me.GroupBox6.Controls.Add(Me.txtDeltaR0)
        Me.GroupBox6.Controls.Add(Me.txtDeltaR0J)
        Me.GroupBox6.Controls.Add(Me.txtDeltaU1)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.txtDeltaU0)
        Me.GroupBox6.Controls.Add(Me.txtDeltaU2)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.txtDeltaR1)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.txtDeltaR2)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 232)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(455, 134)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "壁面摩擦角 δ(度)"
        '
        'Lblδ陸側主働
        '
        Me.Lblδ陸側主働.AutoSize = True
        Me.Lblδ陸側主働.Location = New System.Drawing.Point(190, 23)
        Me.Lblδ陸側主働.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblδ陸側主働.Name = "Lblδ陸側主働"
        Me.Lblδ陸側主働.Size = New System.Drawing.Size(67, 15)
        Me.Lblδ陸側主働.TabIndex = 101
        Me.Lblδ陸側主働.Text = "陸側主働"
        '
        'Lblδ海側主働
        '
        Me.Lblδ海側主働.AutoSize = True
        Me.Lblδ海側主働.Location = New System.Drawing.Point(99, 23)
        Me.Lblδ海側主働.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblδ海側主働.Name = "Lblδ海側主働"
        Me.Lblδ海側主働.Size = New System.Drawing.Size(67, 15)
        Me.Lblδ海側主働.TabIndex = 100
        Me.Lblδ海側主働.Text = "海側主働"
        '
        'Lblδ陸側受働
        '
        Me.Lblδ陸側受働.AutoSize = True
        Me.Lblδ陸側受働.Location = New System.Drawing.Point(362, 22)
        Me.Lblδ陸側受働.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblδ陸側受働.Name = "Lblδ陸側受働"
        Me.Lblδ陸側受働.Size = New System.Drawing.Size(67, 15)
        Me.Lblδ陸側受働.TabIndex = 99
        Me.Lblδ陸側受働.Text = "陸側受働"
        '
        'Lblδ海側受働
        '
        Me.Lblδ海側受働.AutoSize = True
        Me.Lblδ海側受働.Location = New System.Drawing.Point(275, 22)
        Me.Lblδ海側受働.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblδ海側受働.Name = "Lblδ海側受働"
        Me.Lblδ海側受働.Size = New System.Drawing.Size(67, 15)
        Me.Lblδ海側受働.TabIndex = 98
        Me.Lblδ海側受働.Text = "海側受働"
        '
        'txtDeltaR2J
        '
        Me.txtDeltaR2J.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaR2J.Location = New System.Drawing.Point(358, 97)
        Me.txtDeltaR2J.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaR2J.Name = "txtDeltaR2J"
        Me.txtDeltaR2J.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaR2J.TabIndex = 11
        '
        'txtDeltaU0J
        '
        Me.txtDeltaU0J.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaU0J.Location = New System.Drawing.Point(271, 42)
        Me.txtDeltaU0J.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaU0J.Name = "txtDeltaU0J"
        Me.txtDeltaU0J.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaU0J.TabIndex = 2
        '
        'txtDeltaU1J
        '
        Me.txtDeltaU1J.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaU1J.Location = New System.Drawing.Point(271, 70)
        Me.txtDeltaU1J.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaU1J.Name = "txtDeltaU1J"
        Me.txtDeltaU1J.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaU1J.TabIndex = 6
        '
        'txtDeltaR1J
        '
        Me.txtDeltaR1J.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaR1J.Location = New System.Drawing.Point(358, 70)
        Me.txtDeltaR1J.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaR1J.Name = "txtDeltaR1J"
        Me.txtDeltaR1J.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaR1J.TabIndex = 7
        '
        'txtDeltaU2J
        '
        Me.txtDeltaU2J.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaU2J.Location = New System.Drawing.Point(271, 96)
        Me.txtDeltaU2J.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaU2J.Name = "txtDeltaU2J"
        Me.txtDeltaU2J.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaU2J.TabIndex = 10
        '
        'txtDeltaR0J
        '
        Me.txtDeltaR0J.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaR0J.Location = New System.Drawing.Point(358, 42)
        Me.txtDeltaR0J.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaR0J.Name = "txtDeltaR0J"
        Me.txtDeltaR0J.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaR0J.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 49)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "常時"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 104)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 15)
        Me.Label7.TabIndex = 91
        Me.Label7.Text = "異常時"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 76)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 15)
        Me.Label9.TabIndex = 90
        Me.Label9.Text = "地震時"
        '
        'txtDeltaR2
        '
        Me.txtDeltaR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaR2.Location = New System.Drawing.Point(186, 97)
        Me.txtDeltaR2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaR2.Name = "txtDeltaR2"
        Me.txtDeltaR2.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaR2.TabIndex = 9
        '
        'txtDeltaU2
        '
        Me.txtDeltaU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDeltaU2.Location = New System.Drawing.Point(97, 97)
        Me.txtDeltaU2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDeltaU2.Name = "txtDeltaU2"
        Me.txtDeltaU2.Size = New System.Drawing.Size(80, 22)
        Me.txtDeltaU2.TabIndex = 8
        '
        'Groupθの補正
        '
        Me.Groupθの補正.Controls.Add(Me.Label23)
        Me.Groupθの補正.Controls.Add(Me.Label20)
        Me.Groupθの補正.Controls.Add(Me.Label18)
        Me.Groupθの補正.Controls.Add(Me.Radioθ補正あり)
        Me.Groupθの補正.Controls.Add(Me.Radioθ補正なし)
        Me.Groupθの補正.Location = New System.Drawing.Point(81, 435)
        Me.Groupθの補正.Margin = New System.Windows.Forms.Padding(4)
        Me.Groupθの補正.Name = "Groupθの補正"
        Me.Groupθの補正.Padding = New System.Windows.Forms.Padding(4)
        Me.Groupθの補正.Size = New System.Drawing.Size(455, 80)
        Me.Groupθの補正.TabIndex = 14
        Me.Groupθの補正.TabStop = False
        Me.Groupθの補正.Text = "地震時土圧のθの補正"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(39, 39)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(162, 12)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "※重力式と名称を統一する！"
        Me.Label23.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(171, 54)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(134, 15)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "[θ=tan-1(w/w')Kh]"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(171, 26)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 15)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "[θ=tan-1Kh]"
        '
        'Radioθ補正あり
        '
        Me.Radioθ補正あり.AutoSize = True
        Me.Radioθ補正あり.Location = New System.Drawing.Point(20, 51)
        Me.Radioθ補正あり.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioθ補正あり.Name = "Radioθ補正あり"
        Me.Radioθ補正あり.Size = New System.Drawing.Size(84, 19)
        Me.Radioθ補正あり.TabIndex = 1
        Me.Radioθ補正あり.TabStop = True
        Me.Radioθ補正あり.Text = "補正する "
        Me.Radioθ補正あり.UseVisualStyleBackColor = True
        '
        'Radioθ補正なし
        '
        Me.Radioθ補正なし.AutoSize = True
        Me.Radioθ補正なし.Location = New System.Drawing.Point(20, 24)
        Me.Radioθ補正なし.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioθ補正なし.Name = "Radioθ補正なし"
        Me.Radioθ補正なし.Size = New System.Drawing.Size(101, 19)
        Me.Radioθ補正なし.TabIndex = 0
        Me.Radioθ補正なし.TabStop = True
        Me.Radioθ補正なし.Text = "補正しない　"
        Me.Radioθ補正なし.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 351)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(360, 61)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "単位体積重量(kN/m3)"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(265, 20)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 29)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "詳細"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(20, 52)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(85, 19)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "試行くさび"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(20, 26)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(69, 19)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "クーロン"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 11)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(360, 85)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "土圧式"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.CausesValidation = False
        Me.ButtonCancel.Location = New System.Drawing.Point(789, 600)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(104, 30)
        Me.ButtonCancel.TabIndex = 6
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(677, 600)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(104, 30)
        Me.ButtonOK.TabIndex = 5
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(893, 592)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 264)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(360, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "受働土圧の直接入力"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(265, 25)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 29)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "詳細"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(20, 30)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(163, 19)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "直接入力を有効にする"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TxtTeigenRitu)
        Me.GroupBox7.Controls.Add(Me.RadioTeigenSw2)
        Me.GroupBox7.Controls.Add(Me.RadioTeigenSw1)
        Me.GroupBox7.Controls.Add(Me.RadioTeigenSw0)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 122)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(360, 120)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "受働土圧の低減"
        '
        'TxtTeigenRitu
        '
        Me.TxtTeigenRitu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTeigenRitu.Location = New System.Drawing.Point(265, 82)
        Me.TxtTeigenRitu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTeigenRitu.Name = "TxtTeigenRitu"
        Me.TxtTeigenRitu.Size = New System.Drawing.Size(80, 22)
        Me.TxtTeigenRitu.TabIndex = 4
        '
        'RadioTeigenSw2
        '
        Me.RadioTeigenSw2.AutoSize = True
        Me.RadioTeigenSw2.Location = New System.Drawing.Point(20, 84)
        Me.RadioTeigenSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTeigenSw2.Name = "RadioTeigenSw2"
        Me.RadioTeigenSw2.Size = New System.Drawing.Size(153, 19)
        Me.RadioTeigenSw2.TabIndex = 2
        Me.RadioTeigenSw2.TabStop = True
        Me.RadioTeigenSw2.Text = "低減率を指定する(%)"
        Me.RadioTeigenSw2.UseVisualStyleBackColor = True
        '
        'RadioTeigenSw1
        '
        Me.RadioTeigenSw1.AutoSize = True
        Me.RadioTeigenSw1.Location = New System.Drawing.Point(20, 55)
        Me.RadioTeigenSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTeigenSw1.Name = "RadioTeigenSw1"
        Me.RadioTeigenSw1.Size = New System.Drawing.Size(220, 19)
        Me.RadioTeigenSw1.TabIndex = 1
        Me.RadioTeigenSw1.TabStop = True
        Me.RadioTeigenSw1.Text = "最大で合力の水平力に低減する"
        Me.ToolTip1.SetToolTip(Me.RadioTeigenSw1, "水平モーメントも同様に合力の水平モーメントに低減します。")
        Me.RadioTeigenSw1.UseVisualStyleBackColor = True
        '
        'RadioTeigenSw0
        '
        Me.RadioTeigenSw0.AutoSize = True
        Me.RadioTeigenSw0.Location = New System.Drawing.Point(20, 28)
        Me.RadioTeigenSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTeigenSw0.Name = "RadioTeigenSw0"
        Me.RadioTeigenSw0.Size = New System.Drawing.Size(61, 19)
        Me.RadioTeigenSw0.TabIndex = 0
        Me.RadioTeigenSw0.TabStop = True
        Me.RadioTeigenSw0.Text = "しない"
        Me.RadioTeigenSw0.UseVisualStyleBackColor = True
        '
        'frm土圧詳細
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 639)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ButtonOK)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm土圧詳細"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "土圧詳細"
        Me.Panel壁面傾斜角.ResumeLayout(False)
        Me.Panel壁面傾斜角.PerformLayout()
        Me.Group見かけの震度.ResumeLayout(False)
        Me.Group見かけの震度.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Groupθの補正.ResumeLayout(False)
        Me.Groupθの補正.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel壁面傾斜角 As System.Windows.Forms.Panel
    Friend WithEvents Txt震度入力陸側 As System.Windows.Forms.TextBox
    Friend WithEvents Txt震度入力海側 As System.Windows.Forms.TextBox
    Friend WithEvents Radio震度荒井横井 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio震度入力 As System.Windows.Forms.RadioButton
    Friend WithEvents Group見かけの震度 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDeltaR1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaR0 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDeltaU1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaU0 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDeltaR2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaU2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioTeigenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTeigenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Groupθの補正 As System.Windows.Forms.GroupBox
    Friend WithEvents Radioθ補正あり As System.Windows.Forms.RadioButton
    Friend WithEvents Radioθ補正なし As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Radio震度二健 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTeigenSw2 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtTeigenRitu As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lblδ海側受働 As System.Windows.Forms.Label
    Friend WithEvents txtDeltaR2J As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaR1J As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaR0J As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaU2J As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaU1J As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaU0J As System.Windows.Forms.TextBox
    Friend WithEvents Lblδ陸側主働 As System.Windows.Forms.Label
    Friend WithEvents Lblδ海側主働 As System.Windows.Forms.Label
    Friend WithEvents Lblδ陸側受働 As System.Windows.Forms.Label
End Class
