<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm杭諸元直接入力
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm杭諸元直接入力))
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Lbl作用力 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pnl_Dmy0801 = New System.Windows.Forms.Panel()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Panel106 = New System.Windows.Forms.Panel()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Radio4列目 = New System.Windows.Forms.RadioButton()
        Me.Radio5列目 = New System.Windows.Forms.RadioButton()
        Me.Radio6列目 = New System.Windows.Forms.RadioButton()
        Me.Lbl選択状態 = New System.Windows.Forms.Label()
        Me.Radio1列目 = New System.Windows.Forms.RadioButton()
        Me.Btn土質AllCopy = New System.Windows.Forms.Button()
        Me.Radio2列目 = New System.Windows.Forms.RadioButton()
        Me.Radio3列目 = New System.Windows.Forms.RadioButton()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Label430 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Lbl継手位置標高値 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Lbl継手位置長さ値 = New System.Windows.Forms.Label()
        Me.Lbl継手位置長さ題 = New System.Windows.Forms.Label()
        Me.Lbl杭先端標高値 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Lbl杭開始位置標高値 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Lbl継手位置応力度低減率値 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Lbl継手杭厚さ値 = New System.Windows.Forms.Label()
        Me.Lbl継手杭厚さ題 = New System.Windows.Forms.Label()
        Me.Lbl設置方向値 = New System.Windows.Forms.Label()
        Me.Lbl設置方向題 = New System.Windows.Forms.Label()
        Me.Lbl杭種類2 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Lblウェブ幅題 = New System.Windows.Forms.Label()
        Me.Lblフランジ幅値 = New System.Windows.Forms.Label()
        Me.Lblウェブ幅値 = New System.Windows.Forms.Label()
        Me.Lblフランジ幅題 = New System.Windows.Forms.Label()
        Me.Lbl厚さor幅値 = New System.Windows.Forms.Label()
        Me.Lbl厚さor幅題 = New System.Windows.Forms.Label()
        Me.Lbl傾斜角 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Lbl外径or高さ題 = New System.Windows.Forms.Label()
        Me.Lbl杭種類1 = New System.Windows.Forms.Label()
        Me.Lbl外径or高さ値 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lbl杭種別 = New System.Windows.Forms.Label()
        Me.Lbl杭長 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.AeC_GRID杭諸元直接入力 = New WindowsApplication1.AEC_GRID()
        Me.Panel44.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Pnl_Dmy0801.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.AeC_GRID杭諸元直接入力, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label45)
        Me.Panel44.Location = New System.Drawing.Point(739, 50)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(48, 39)
        Me.Panel44.TabIndex = 549
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(3, 13)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 12)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "杭頭部"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Lbl作用力)
        Me.Panel43.Location = New System.Drawing.Point(559, 50)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(181, 20)
        Me.Panel43.TabIndex = 548
        '
        'Lbl作用力
        '
        Me.Lbl作用力.Location = New System.Drawing.Point(3, 3)
        Me.Lbl作用力.Name = "Lbl作用力"
        Me.Lbl作用力.Size = New System.Drawing.Size(173, 12)
        Me.Lbl作用力.TabIndex = 3
        Me.Lbl作用力.Text = "作用力"
        Me.Lbl作用力.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label43)
        Me.Panel42.Location = New System.Drawing.Point(679, 69)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(61, 20)
        Me.Panel42.TabIndex = 547
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(3, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(53, 12)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "M(kN･m)"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label39)
        Me.Panel40.Location = New System.Drawing.Point(619, 69)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(61, 20)
        Me.Panel40.TabIndex = 546
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 12)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "H(kN)"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label34)
        Me.Panel31.Location = New System.Drawing.Point(559, 69)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(61, 20)
        Me.Panel31.TabIndex = 545
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 12)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "V(kN)"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label32)
        Me.Panel28.Location = New System.Drawing.Point(402, 69)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(34, 20)
        Me.Panel28.TabIndex = 544
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(2, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 12)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "符号"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Location = New System.Drawing.Point(512, 50)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(48, 39)
        Me.Panel6.TabIndex = 543
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "支持力"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Location = New System.Drawing.Point(295, 50)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(48, 39)
        Me.Panel5.TabIndex = 542
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "根入れ"
        '
        'Pnl_Dmy0801
        '
        Me.Pnl_Dmy0801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0801.Controls.Add(Me.Label137)
        Me.Pnl_Dmy0801.Location = New System.Drawing.Point(204, 50)
        Me.Pnl_Dmy0801.Name = "Pnl_Dmy0801"
        Me.Pnl_Dmy0801.Size = New System.Drawing.Size(45, 39)
        Me.Pnl_Dmy0801.TabIndex = 535
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(4, 6)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(29, 26)
        Me.Label137.TabIndex = 8
        Me.Label137.Text = "検討方向"
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Label93)
        Me.Panel106.Location = New System.Drawing.Point(72, 50)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(133, 39)
        Me.Panel106.TabIndex = 536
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
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(342, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(61, 20)
        Me.Panel1.TabIndex = 538
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "計算値"
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label109)
        Me.Panel81.Location = New System.Drawing.Point(248, 50)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(48, 39)
        Me.Panel81.TabIndex = 534
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(3, 13)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(41, 12)
        Me.Label109.TabIndex = 3
        Me.Label109.Text = "応力度"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(435, 69)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(45, 20)
        Me.Panel2.TabIndex = 539
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "許容値"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(342, 50)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(171, 20)
        Me.Panel3.TabIndex = 540
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(45, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "変位(cm)"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(479, 69)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(34, 20)
        Me.Panel4.TabIndex = 541
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "判定"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label24)
        Me.Panel41.Location = New System.Drawing.Point(53, 50)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(20, 39)
        Me.Panel41.TabIndex = 537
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 454)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(981, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'Radio4列目
        '
        Me.Radio4列目.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio4列目.Location = New System.Drawing.Point(16, 156)
        Me.Radio4列目.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Radio4列目.Name = "Radio4列目"
        Me.Radio4列目.Size = New System.Drawing.Size(124, 30)
        Me.Radio4列目.TabIndex = 168
        Me.Radio4列目.Tag = "3"
        Me.Radio4列目.Text = "4列目"
        Me.Radio4列目.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio4列目.UseVisualStyleBackColor = True
        '
        'Radio5列目
        '
        Me.Radio5列目.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio5列目.Location = New System.Drawing.Point(16, 192)
        Me.Radio5列目.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Radio5列目.Name = "Radio5列目"
        Me.Radio5列目.Size = New System.Drawing.Size(124, 30)
        Me.Radio5列目.TabIndex = 169
        Me.Radio5列目.Tag = "4"
        Me.Radio5列目.Text = "5列目"
        Me.Radio5列目.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio5列目.UseVisualStyleBackColor = True
        '
        'Radio6列目
        '
        Me.Radio6列目.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio6列目.Location = New System.Drawing.Point(16, 230)
        Me.Radio6列目.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Radio6列目.Name = "Radio6列目"
        Me.Radio6列目.Size = New System.Drawing.Size(124, 30)
        Me.Radio6列目.TabIndex = 170
        Me.Radio6列目.Tag = "5"
        Me.Radio6列目.Text = "6列目"
        Me.Radio6列目.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio6列目.UseVisualStyleBackColor = True
        '
        'Lbl選択状態
        '
        Me.Lbl選択状態.AutoSize = True
        Me.Lbl選択状態.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl選択状態.Location = New System.Drawing.Point(16, 11)
        Me.Lbl選択状態.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl選択状態.Name = "Lbl選択状態"
        Me.Lbl選択状態.Size = New System.Drawing.Size(63, 13)
        Me.Lbl選択状態.TabIndex = 167
        Me.Lbl選択状態.Text = "選択状態"
        '
        'Radio1列目
        '
        Me.Radio1列目.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio1列目.Checked = True
        Me.Radio1列目.Location = New System.Drawing.Point(16, 45)
        Me.Radio1列目.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Radio1列目.Name = "Radio1列目"
        Me.Radio1列目.Size = New System.Drawing.Size(124, 30)
        Me.Radio1列目.TabIndex = 163
        Me.Radio1列目.TabStop = True
        Me.Radio1列目.Tag = "0"
        Me.Radio1列目.Text = "1列目"
        Me.Radio1列目.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio1列目.UseVisualStyleBackColor = True
        '
        'Btn土質AllCopy
        '
        Me.Btn土質AllCopy.Location = New System.Drawing.Point(16, 266)
        Me.Btn土質AllCopy.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btn土質AllCopy.Name = "Btn土質AllCopy"
        Me.Btn土質AllCopy.Size = New System.Drawing.Size(124, 55)
        Me.Btn土質AllCopy.TabIndex = 166
        Me.Btn土質AllCopy.Text = "すべてコピー"
        Me.Btn土質AllCopy.UseVisualStyleBackColor = True
        '
        'Radio2列目
        '
        Me.Radio2列目.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio2列目.Location = New System.Drawing.Point(16, 81)
        Me.Radio2列目.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Radio2列目.Name = "Radio2列目"
        Me.Radio2列目.Size = New System.Drawing.Size(124, 30)
        Me.Radio2列目.TabIndex = 164
        Me.Radio2列目.Tag = "1"
        Me.Radio2列目.Text = "2列目"
        Me.Radio2列目.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio2列目.UseVisualStyleBackColor = True
        '
        'Radio3列目
        '
        Me.Radio3列目.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio3列目.Location = New System.Drawing.Point(16, 119)
        Me.Radio3列目.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Radio3列目.Name = "Radio3列目"
        Me.Radio3列目.Size = New System.Drawing.Size(124, 30)
        Me.Radio3列目.TabIndex = 165
        Me.Radio3列目.Tag = "2"
        Me.Radio3列目.Text = "3列目"
        Me.Radio3列目.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio3列目.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(857, 405)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(104, 30)
        Me.ButtonCancel.TabIndex = 172
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(745, 405)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(104, 30)
        Me.ButtonOK.TabIndex = 171
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'Label430
        '
        Me.Label430.AutoSize = True
        Me.Label430.ForeColor = System.Drawing.Color.Blue
        Me.Label430.Location = New System.Drawing.Point(495, 336)
        Me.Label430.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(335, 15)
        Me.Label430.TabIndex = 173
        Me.Label430.Text = "※1行目の変化位置標高は杭開始位置標高となります"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Lbl継手位置標高値)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Lbl継手位置長さ値)
        Me.Panel7.Controls.Add(Me.Lbl継手位置長さ題)
        Me.Panel7.Controls.Add(Me.Lbl杭先端標高値)
        Me.Panel7.Controls.Add(Me.Label30)
        Me.Panel7.Controls.Add(Me.Lbl杭開始位置標高値)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.Lbl継手位置応力度低減率値)
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Controls.Add(Me.Lbl継手杭厚さ値)
        Me.Panel7.Controls.Add(Me.Lbl継手杭厚さ題)
        Me.Panel7.Controls.Add(Me.Lbl設置方向値)
        Me.Panel7.Controls.Add(Me.Lbl設置方向題)
        Me.Panel7.Controls.Add(Me.Lbl杭種類2)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.Lblウェブ幅題)
        Me.Panel7.Controls.Add(Me.Lblフランジ幅値)
        Me.Panel7.Controls.Add(Me.Lblウェブ幅値)
        Me.Panel7.Controls.Add(Me.Lblフランジ幅題)
        Me.Panel7.Controls.Add(Me.Lbl厚さor幅値)
        Me.Panel7.Controls.Add(Me.Lbl厚さor幅題)
        Me.Panel7.Controls.Add(Me.Lbl傾斜角)
        Me.Panel7.Controls.Add(Me.Label103)
        Me.Panel7.Controls.Add(Me.Lbl外径or高さ題)
        Me.Panel7.Controls.Add(Me.Lbl杭種類1)
        Me.Panel7.Controls.Add(Me.Lbl外径or高さ値)
        Me.Panel7.Controls.Add(Me.Label46)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.Lbl杭種別)
        Me.Panel7.Controls.Add(Me.Lbl杭長)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Location = New System.Drawing.Point(173, 11)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(313, 423)
        Me.Panel7.TabIndex = 244
        '
        'Lbl継手位置標高値
        '
        Me.Lbl継手位置標高値.AutoSize = True
        Me.Lbl継手位置標高値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl継手位置標高値.Location = New System.Drawing.Point(213, 369)
        Me.Lbl継手位置標高値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl継手位置標高値.Name = "Lbl継手位置標高値"
        Me.Lbl継手位置標高値.Size = New System.Drawing.Size(47, 15)
        Me.Lbl継手位置標高値.TabIndex = 272
        Me.Lbl継手位置標高値.Text = "X.XXX"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 369)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 15)
        Me.Label10.TabIndex = 271
        Me.Label10.Text = "継手位置標高(m)"
        '
        'Lbl継手位置長さ値
        '
        Me.Lbl継手位置長さ値.AutoSize = True
        Me.Lbl継手位置長さ値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl継手位置長さ値.Location = New System.Drawing.Point(213, 282)
        Me.Lbl継手位置長さ値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl継手位置長さ値.Name = "Lbl継手位置長さ値"
        Me.Lbl継手位置長さ値.Size = New System.Drawing.Size(47, 15)
        Me.Lbl継手位置長さ値.TabIndex = 270
        Me.Lbl継手位置長さ値.Text = "X.XXX"
        '
        'Lbl継手位置長さ題
        '
        Me.Lbl継手位置長さ題.AutoSize = True
        Me.Lbl継手位置長さ題.Location = New System.Drawing.Point(16, 282)
        Me.Lbl継手位置長さ題.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl継手位置長さ題.Name = "Lbl継手位置長さ題"
        Me.Lbl継手位置長さ題.Size = New System.Drawing.Size(123, 15)
        Me.Lbl継手位置長さ題.TabIndex = 269
        Me.Lbl継手位置長さ題.Text = "継手位置(長さ)(m)"
        '
        'Lbl杭先端標高値
        '
        Me.Lbl杭先端標高値.AutoSize = True
        Me.Lbl杭先端標高値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl杭先端標高値.Location = New System.Drawing.Point(213, 392)
        Me.Lbl杭先端標高値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl杭先端標高値.Name = "Lbl杭先端標高値"
        Me.Lbl杭先端標高値.Size = New System.Drawing.Size(47, 15)
        Me.Lbl杭先端標高値.TabIndex = 268
        Me.Lbl杭先端標高値.Text = "X.XXX"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 392)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(103, 15)
        Me.Label30.TabIndex = 267
        Me.Label30.Text = "杭先端標高(m)"
        '
        'Lbl杭開始位置標高値
        '
        Me.Lbl杭開始位置標高値.AutoSize = True
        Me.Lbl杭開始位置標高値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl杭開始位置標高値.Location = New System.Drawing.Point(213, 345)
        Me.Lbl杭開始位置標高値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl杭開始位置標高値.Name = "Lbl杭開始位置標高値"
        Me.Lbl杭開始位置標高値.Size = New System.Drawing.Size(47, 15)
        Me.Lbl杭開始位置標高値.TabIndex = 266
        Me.Lbl杭開始位置標高値.Text = "X.XXX"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(16, 345)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(133, 15)
        Me.Label27.TabIndex = 265
        Me.Label27.Text = "杭開始位置標高(m)"
        '
        'Lbl継手位置応力度低減率値
        '
        Me.Lbl継手位置応力度低減率値.AutoSize = True
        Me.Lbl継手位置応力度低減率値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl継手位置応力度低減率値.Location = New System.Drawing.Point(213, 308)
        Me.Lbl継手位置応力度低減率値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl継手位置応力度低減率値.Name = "Lbl継手位置応力度低減率値"
        Me.Lbl継手位置応力度低減率値.Size = New System.Drawing.Size(47, 15)
        Me.Lbl継手位置応力度低減率値.TabIndex = 264
        Me.Lbl継手位置応力度低減率値.Text = "X.XXX"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 308)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(175, 15)
        Me.Label26.TabIndex = 263
        Me.Label26.Text = "継手位置応力度低減率(%)"
        '
        'Lbl継手杭厚さ値
        '
        Me.Lbl継手杭厚さ値.AutoSize = True
        Me.Lbl継手杭厚さ値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl継手杭厚さ値.Location = New System.Drawing.Point(213, 258)
        Me.Lbl継手杭厚さ値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl継手杭厚さ値.Name = "Lbl継手杭厚さ値"
        Me.Lbl継手杭厚さ値.Size = New System.Drawing.Size(47, 15)
        Me.Lbl継手杭厚さ値.TabIndex = 262
        Me.Lbl継手杭厚さ値.Text = "X.XXX"
        '
        'Lbl継手杭厚さ題
        '
        Me.Lbl継手杭厚さ題.AutoSize = True
        Me.Lbl継手杭厚さ題.Location = New System.Drawing.Point(16, 258)
        Me.Lbl継手杭厚さ題.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl継手杭厚さ題.Name = "Lbl継手杭厚さ題"
        Me.Lbl継手杭厚さ題.Size = New System.Drawing.Size(109, 15)
        Me.Lbl継手杭厚さ題.TabIndex = 261
        Me.Lbl継手杭厚さ題.Text = "継手杭厚さ(mm)"
        '
        'Lbl設置方向値
        '
        Me.Lbl設置方向値.AutoSize = True
        Me.Lbl設置方向値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl設置方向値.Location = New System.Drawing.Point(213, 232)
        Me.Lbl設置方向値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl設置方向値.Name = "Lbl設置方向値"
        Me.Lbl設置方向値.Size = New System.Drawing.Size(47, 15)
        Me.Lbl設置方向値.TabIndex = 260
        Me.Lbl設置方向値.Text = "X.XXX"
        '
        'Lbl設置方向題
        '
        Me.Lbl設置方向題.AutoSize = True
        Me.Lbl設置方向題.Location = New System.Drawing.Point(16, 232)
        Me.Lbl設置方向題.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl設置方向題.Name = "Lbl設置方向題"
        Me.Lbl設置方向題.Size = New System.Drawing.Size(67, 15)
        Me.Lbl設置方向題.TabIndex = 259
        Me.Lbl設置方向題.Text = "設置方向"
        '
        'Lbl杭種類2
        '
        Me.Lbl杭種類2.AutoSize = True
        Me.Lbl杭種類2.Location = New System.Drawing.Point(213, 58)
        Me.Lbl杭種類2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl杭種類2.Name = "Lbl杭種類2"
        Me.Lbl杭種類2.Size = New System.Drawing.Size(58, 15)
        Me.Lbl杭種類2.TabIndex = 258
        Me.Lbl杭種類2.Text = "SKK400"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 58)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 15)
        Me.Label19.TabIndex = 257
        Me.Label19.Text = "継手杭の種類"
        '
        'Lblウェブ幅題
        '
        Me.Lblウェブ幅題.AutoSize = True
        Me.Lblウェブ幅題.Location = New System.Drawing.Point(16, 182)
        Me.Lblウェブ幅題.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblウェブ幅題.Name = "Lblウェブ幅題"
        Me.Lblウェブ幅題.Size = New System.Drawing.Size(82, 15)
        Me.Lblウェブ幅題.TabIndex = 253
        Me.Lblウェブ幅題.Text = "ｳｪﾌﾞ幅(mm)"
        '
        'Lblフランジ幅値
        '
        Me.Lblフランジ幅値.AutoSize = True
        Me.Lblフランジ幅値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblフランジ幅値.Location = New System.Drawing.Point(213, 208)
        Me.Lblフランジ幅値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblフランジ幅値.Name = "Lblフランジ幅値"
        Me.Lblフランジ幅値.Size = New System.Drawing.Size(47, 15)
        Me.Lblフランジ幅値.TabIndex = 256
        Me.Lblフランジ幅値.Text = "X.XXX"
        '
        'Lblウェブ幅値
        '
        Me.Lblウェブ幅値.AutoSize = True
        Me.Lblウェブ幅値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblウェブ幅値.Location = New System.Drawing.Point(213, 182)
        Me.Lblウェブ幅値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblウェブ幅値.Name = "Lblウェブ幅値"
        Me.Lblウェブ幅値.Size = New System.Drawing.Size(47, 15)
        Me.Lblウェブ幅値.TabIndex = 254
        Me.Lblウェブ幅値.Text = "X.XXX"
        '
        'Lblフランジ幅題
        '
        Me.Lblフランジ幅題.AutoSize = True
        Me.Lblフランジ幅題.Location = New System.Drawing.Point(16, 208)
        Me.Lblフランジ幅題.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblフランジ幅題.Name = "Lblフランジ幅題"
        Me.Lblフランジ幅題.Size = New System.Drawing.Size(91, 15)
        Me.Lblフランジ幅題.TabIndex = 255
        Me.Lblフランジ幅題.Text = "ﾌﾗﾝｼﾞ幅(mm)"
        '
        'Lbl厚さor幅値
        '
        Me.Lbl厚さor幅値.AutoSize = True
        Me.Lbl厚さor幅値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl厚さor幅値.Location = New System.Drawing.Point(213, 158)
        Me.Lbl厚さor幅値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl厚さor幅値.Name = "Lbl厚さor幅値"
        Me.Lbl厚さor幅値.Size = New System.Drawing.Size(47, 15)
        Me.Lbl厚さor幅値.TabIndex = 252
        Me.Lbl厚さor幅値.Text = "X.XXX"
        '
        'Lbl厚さor幅題
        '
        Me.Lbl厚さor幅題.AutoSize = True
        Me.Lbl厚さor幅題.Location = New System.Drawing.Point(16, 158)
        Me.Lbl厚さor幅題.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl厚さor幅題.Name = "Lbl厚さor幅題"
        Me.Lbl厚さor幅題.Size = New System.Drawing.Size(64, 15)
        Me.Lbl厚さor幅題.TabIndex = 251
        Me.Lbl厚さor幅題.Text = "厚さ(mm)"
        '
        'Lbl傾斜角
        '
        Me.Lbl傾斜角.AutoSize = True
        Me.Lbl傾斜角.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl傾斜角.Location = New System.Drawing.Point(213, 108)
        Me.Lbl傾斜角.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl傾斜角.Name = "Lbl傾斜角"
        Me.Lbl傾斜角.Size = New System.Drawing.Size(47, 15)
        Me.Lbl傾斜角.TabIndex = 248
        Me.Lbl傾斜角.Text = "X.XXX"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(16, 108)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(77, 15)
        Me.Label103.TabIndex = 247
        Me.Label103.Text = "傾斜角(度)"
        '
        'Lbl外径or高さ題
        '
        Me.Lbl外径or高さ題.AutoSize = True
        Me.Lbl外径or高さ題.Location = New System.Drawing.Point(16, 132)
        Me.Lbl外径or高さ題.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl外径or高さ題.Name = "Lbl外径or高さ題"
        Me.Lbl外径or高さ題.Size = New System.Drawing.Size(69, 15)
        Me.Lbl外径or高さ題.TabIndex = 249
        Me.Lbl外径or高さ題.Text = "外径(mm)"
        '
        'Lbl杭種類1
        '
        Me.Lbl杭種類1.AutoSize = True
        Me.Lbl杭種類1.Location = New System.Drawing.Point(213, 32)
        Me.Lbl杭種類1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl杭種類1.Name = "Lbl杭種類1"
        Me.Lbl杭種類1.Size = New System.Drawing.Size(58, 15)
        Me.Lbl杭種類1.TabIndex = 246
        Me.Lbl杭種類1.Text = "SKK400"
        '
        'Lbl外径or高さ値
        '
        Me.Lbl外径or高さ値.AutoSize = True
        Me.Lbl外径or高さ値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl外径or高さ値.Location = New System.Drawing.Point(213, 132)
        Me.Lbl外径or高さ値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl外径or高さ値.Name = "Lbl外径or高さ値"
        Me.Lbl外径or高さ値.Size = New System.Drawing.Size(47, 15)
        Me.Lbl外径or高さ値.TabIndex = 250
        Me.Lbl外径or高さ値.Text = "X.XXX"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(16, 32)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(64, 15)
        Me.Label46.TabIndex = 245
        Me.Label46.Text = "杭の種類"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 8)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 15)
        Me.Label9.TabIndex = 241
        Me.Label9.Text = "杭種別"
        '
        'Lbl杭種別
        '
        Me.Lbl杭種別.AutoSize = True
        Me.Lbl杭種別.Location = New System.Drawing.Point(177, 8)
        Me.Lbl杭種別.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl杭種別.Name = "Lbl杭種別"
        Me.Lbl杭種別.Size = New System.Drawing.Size(92, 15)
        Me.Lbl杭種別.TabIndex = 242
        Me.Lbl杭種別.Text = "鋼管杭(丸型)"
        '
        'Lbl杭長
        '
        Me.Lbl杭長.AutoSize = True
        Me.Lbl杭長.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl杭長.Location = New System.Drawing.Point(213, 82)
        Me.Lbl杭長.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl杭長.Name = "Lbl杭長"
        Me.Lbl杭長.Size = New System.Drawing.Size(47, 15)
        Me.Lbl杭長.TabIndex = 244
        Me.Lbl杭長.Text = "X.XXX"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 82)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 15)
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "杭長(m)"
        '
        'AeC_GRID杭諸元直接入力
        '
        Me.AeC_GRID杭諸元直接入力.AEC_Cell_Col_Flg = True
        Me.AeC_GRID杭諸元直接入力.AEC_Cell_EditFlg = True
        Me.AeC_GRID杭諸元直接入力.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID杭諸元直接入力.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID杭諸元直接入力.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID杭諸元直接入力.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID杭諸元直接入力.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID杭諸元直接入力.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID杭諸元直接入力.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID杭諸元直接入力.AEC_EnterFlg = False
        Me.AeC_GRID杭諸元直接入力.AEC_GridName = ""
        Me.AeC_GRID杭諸元直接入力.AEC_Gyo_CFlg = False
        Me.AeC_GRID杭諸元直接入力.AEC_Gyo_Nmax = 0
        Me.AeC_GRID杭諸元直接入力.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID杭諸元直接入力.AEC_HelpMsgFlag = False
        Me.AeC_GRID杭諸元直接入力.Aec_Img_Click_Flg = True
        Me.AeC_GRID杭諸元直接入力.AEC_Img_Enb_Change = 0
        Me.AeC_GRID杭諸元直接入力.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID杭諸元直接入力.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID杭諸元直接入力.AEC_LineMenuFlag = False
        Me.AeC_GRID杭諸元直接入力.AEC_LineNoFlag = False
        Me.AeC_GRID杭諸元直接入力.AEC_ReadOnly_Flg = False
        Me.AeC_GRID杭諸元直接入力.AEC_RowCount = 0
        Me.AeC_GRID杭諸元直接入力.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID杭諸元直接入力.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID杭諸元直接入力.AllowUserToAddRows = False
        Me.AeC_GRID杭諸元直接入力.AllowUserToDeleteRows = False
        Me.AeC_GRID杭諸元直接入力.AllowUserToResizeColumns = False
        Me.AeC_GRID杭諸元直接入力.AllowUserToResizeRows = False
        Me.AeC_GRID杭諸元直接入力.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭諸元直接入力.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID杭諸元直接入力.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID杭諸元直接入力.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID杭諸元直接入力.Location = New System.Drawing.Point(497, 11)
        Me.AeC_GRID杭諸元直接入力.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AeC_GRID杭諸元直接入力.Name = "AeC_GRID杭諸元直接入力"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭諸元直接入力.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID杭諸元直接入力.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID杭諸元直接入力.RowTemplate.Height = 18
        Me.AeC_GRID杭諸元直接入力.ShowCellToolTips = False
        Me.AeC_GRID杭諸元直接入力.Size = New System.Drawing.Size(464, 304)
        Me.AeC_GRID杭諸元直接入力.TabIndex = 1
        '
        'frm杭諸元直接入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(981, 476)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Label430)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.Radio4列目)
        Me.Controls.Add(Me.Radio5列目)
        Me.Controls.Add(Me.Radio6列目)
        Me.Controls.Add(Me.Lbl選択状態)
        Me.Controls.Add(Me.Radio1列目)
        Me.Controls.Add(Me.Btn土質AllCopy)
        Me.Controls.Add(Me.Radio2列目)
        Me.Controls.Add(Me.Radio3列目)
        Me.Controls.Add(Me.AeC_GRID杭諸元直接入力)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frm杭諸元直接入力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "杭諸元直接入力"
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Pnl_Dmy0801.ResumeLayout(False)
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.AeC_GRID杭諸元直接入力, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Lbl作用力 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Dmy0801 As System.Windows.Forms.Panel
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Panel106 As System.Windows.Forms.Panel
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AeC_GRID杭諸元直接入力 As WindowsApplication1.AEC_GRID
    Friend WithEvents Radio4列目 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio5列目 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio6列目 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl選択状態 As System.Windows.Forms.Label
    Friend WithEvents Radio1列目 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn土質AllCopy As System.Windows.Forms.Button
    Friend WithEvents Radio2列目 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio3列目 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Label430 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Lbl傾斜角 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Lbl杭種類1 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl杭長 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lbl杭種別 As System.Windows.Forms.Label
    Friend WithEvents Lbl厚さor幅値 As System.Windows.Forms.Label
    Friend WithEvents Lbl厚さor幅題 As System.Windows.Forms.Label
    Friend WithEvents Lbl外径or高さ題 As System.Windows.Forms.Label
    Friend WithEvents Lbl外径or高さ値 As System.Windows.Forms.Label
    Friend WithEvents Lblフランジ幅値 As System.Windows.Forms.Label
    Friend WithEvents Lblフランジ幅題 As System.Windows.Forms.Label
    Friend WithEvents Lblウェブ幅題 As System.Windows.Forms.Label
    Friend WithEvents Lblウェブ幅値 As System.Windows.Forms.Label
    Friend WithEvents Lbl設置方向値 As System.Windows.Forms.Label
    Friend WithEvents Lbl設置方向題 As System.Windows.Forms.Label
    Friend WithEvents Lbl杭種類2 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Lbl継手杭厚さ値 As System.Windows.Forms.Label
    Friend WithEvents Lbl継手杭厚さ題 As System.Windows.Forms.Label
    Friend WithEvents Lbl継手位置応力度低減率値 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Lbl杭先端標高値 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Lbl杭開始位置標高値 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Lbl継手位置長さ値 As System.Windows.Forms.Label
    Friend WithEvents Lbl継手位置長さ題 As System.Windows.Forms.Label
    Friend WithEvents Lbl継手位置標高値 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
