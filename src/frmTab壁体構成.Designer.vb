<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTab壁体構成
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
        Me.components = New System.ComponentModel.Container()
        Me.TabControl壁体 = New System.Windows.Forms.TabControl()
        Me.TabPage壁体形状 = New System.Windows.Forms.TabPage()
        Me.TabPage寸法線 = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PicMain = New System.Windows.Forms.PictureBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Btn全表示 = New System.Windows.Forms.Button()
        Me.LblNowKento = New System.Windows.Forms.Label()
        Me.Panel壁体形状 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.BtnH2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.BtnBlk移動 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button3D = New System.Windows.Forms.Button()
        Me.BtnBlk複写 = New System.Windows.Forms.Button()
        Me.BtnBlkNo移動 = New System.Windows.Forms.Button()
        Me.BtnBlk変形 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Chk検討点手動編集 = New System.Windows.Forms.CheckBox()
        Me.Btn検討点編集海 = New System.Windows.Forms.Button()
        Me.Btn検討点編集陸 = New System.Windows.Forms.Button()
        Me.LblKentoUmi = New System.Windows.Forms.Label()
        Me.LblKentoRiku = New System.Windows.Forms.Label()
        Me.Panel寸法線 = New System.Windows.Forms.Panel()
        Me.BtnH3 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Btn寸法上部 = New System.Windows.Forms.Button()
        Me.Btn寸法下部 = New System.Windows.Forms.Button()
        Me.Btn寸法海側 = New System.Windows.Forms.Button()
        Me.Btn寸法陸側 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl壁体.SuspendLayout()
        Me.TabPage壁体形状.SuspendLayout()
        Me.TabPage寸法線.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.PicMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel壁体形状.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel寸法線.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl壁体
        '
        Me.TabControl壁体.Controls.Add(Me.TabPage壁体形状)
        Me.TabControl壁体.Controls.Add(Me.TabPage寸法線)
        Me.TabControl壁体.Location = New System.Drawing.Point(0, 0)
        Me.TabControl壁体.Name = "TabControl壁体"
        Me.TabControl壁体.SelectedIndex = 0
        Me.TabControl壁体.Size = New System.Drawing.Size(1000, 680)
        Me.TabControl壁体.TabIndex = 0
        '
        'TabPage壁体形状
        '
        Me.TabPage壁体形状.Controls.Add(Me.Panel10)
        Me.TabPage壁体形状.Controls.Add(Me.Panel壁体形状)
        Me.TabPage壁体形状.Name = "TabPage壁体形状"
        Me.TabPage壁体形状.Size = New System.Drawing.Size(992, 651)
        Me.TabPage壁体形状.TabIndex = 0
        Me.TabPage壁体形状.Text = "壁体形状"
        Me.TabPage壁体形状.UseVisualStyleBackColor = True
        '
        'TabPage寸法線
        '
        Me.TabPage寸法線.Controls.Add(Me.Panel寸法線)
        Me.TabPage寸法線.Name = "TabPage寸法線"
        Me.TabPage寸法線.Size = New System.Drawing.Size(992, 651)
        Me.TabPage寸法線.TabIndex = 1
        Me.TabPage寸法線.Text = "寸法線"
        Me.TabPage寸法線.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Controls.Add(Me.PicMain)
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(792, 651)
        Me.Panel10.TabIndex = 0
        '
        'PicMain
        '
        Me.PicMain.BackColor = System.Drawing.Color.Black
        Me.PicMain.Location = New System.Drawing.Point(0, 0)
        Me.PicMain.Name = "PicMain"
        Me.PicMain.Size = New System.Drawing.Size(792, 651)
        Me.PicMain.TabIndex = 0
        Me.PicMain.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Button6)
        Me.Panel12.Controls.Add(Me.Button7)
        Me.Panel12.Controls.Add(Me.Btn全表示)
        Me.Panel12.Controls.Add(Me.LblNowKento)
        Me.Panel12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel12.Location = New System.Drawing.Point(0, 617)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(480, 34)
        Me.Panel12.TabIndex = 1
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(3, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 28)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "拡大"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(66, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(60, 28)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "縮小"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Btn全表示
        '
        Me.Btn全表示.Location = New System.Drawing.Point(129, 3)
        Me.Btn全表示.Name = "Btn全表示"
        Me.Btn全表示.Size = New System.Drawing.Size(60, 28)
        Me.Btn全表示.TabIndex = 2
        Me.Btn全表示.Text = "全表示"
        Me.Btn全表示.UseVisualStyleBackColor = True
        '
        'LblNowKento
        '
        Me.LblNowKento.AutoSize = True
        Me.LblNowKento.Location = New System.Drawing.Point(196, 9)
        Me.LblNowKento.Name = "LblNowKento"
        Me.LblNowKento.TabIndex = 3
        '
        'Panel壁体形状
        '
        Me.Panel壁体形状.Controls.Add(Me.Label1)
        Me.Panel壁体形状.Controls.Add(Me.Label37)
        Me.Panel壁体形状.Controls.Add(Me.BtnH2)
        Me.Panel壁体形状.Controls.Add(Me.GroupBox1)
        Me.Panel壁体形状.Controls.Add(Me.GroupBox2)
        Me.Panel壁体形状.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel壁体形状.Location = New System.Drawing.Point(792, 0)
        Me.Panel壁体形状.Name = "Panel壁体形状"
        Me.Panel壁体形状.Size = New System.Drawing.Size(200, 651)
        Me.Panel壁体形状.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "業務名称"
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label37.Location = New System.Drawing.Point(8, 28)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(184, 40)
        Me.Label37.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Label37, "クリックで業務名称を変更")
        '
        'BtnH2
        '
        Me.BtnH2.Location = New System.Drawing.Point(166, 2)
        Me.BtnH2.Name = "BtnH2"
        Me.BtnH2.Size = New System.Drawing.Size(26, 24)
        Me.BtnH2.TabIndex = 1
        Me.BtnH2.Text = "?"
        Me.BtnH2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton7)
        Me.GroupBox1.Controls.Add(Me.RadioButton8)
        Me.GroupBox1.Controls.Add(Me.BtnBlk移動)
        Me.GroupBox1.Controls.Add(Me.Button20)
        Me.GroupBox1.Controls.Add(Me.Button3D)
        Me.GroupBox1.Controls.Add(Me.BtnBlk複写)
        Me.GroupBox1.Controls.Add(Me.BtnBlkNo移動)
        Me.GroupBox1.Controls.Add(Me.BtnBlk変形)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 184)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "壁体ブロック"
        '
        'RadioButton6
        '
        Me.RadioButton6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton6.Location = New System.Drawing.Point(8, 22)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(54, 28)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.Text = "編集"
        Me.RadioButton6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton7.Location = New System.Drawing.Point(65, 22)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(54, 28)
        Me.RadioButton7.TabIndex = 1
        Me.RadioButton7.Text = "追加"
        Me.RadioButton7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton7, "構成点を選択してブロックを追加")
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton8.Location = New System.Drawing.Point(122, 22)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(54, 28)
        Me.RadioButton8.TabIndex = 2
        Me.RadioButton8.Text = "削除"
        Me.RadioButton8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton8, "壁体ブロックの削除")
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'BtnBlk移動
        '
        Me.BtnBlk移動.Location = New System.Drawing.Point(8, 56)
        Me.BtnBlk移動.Name = "BtnBlk移動"
        Me.BtnBlk移動.Size = New System.Drawing.Size(168, 28)
        Me.BtnBlk移動.TabIndex = 3
        Me.BtnBlk移動.Text = "ブロック移動"
        Me.BtnBlk移動.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(8, 88)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(168, 28)
        Me.Button20.TabIndex = 4
        Me.Button20.Text = "2D登録"
        Me.ToolTip1.SetToolTip(Me.Button20, "座標を入力してブロックを登録")
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button3D
        '
        Me.Button3D.Location = New System.Drawing.Point(8, 118)
        Me.Button3D.Name = "Button3D"
        Me.Button3D.Size = New System.Drawing.Size(168, 28)
        Me.Button3D.TabIndex = 5
        Me.Button3D.Text = "3D登録"
        Me.Button3D.UseVisualStyleBackColor = True
        '
        'BtnBlk複写
        '
        Me.BtnBlk複写.Location = New System.Drawing.Point(8, 150)
        Me.BtnBlk複写.Name = "BtnBlk複写"
        Me.BtnBlk複写.Size = New System.Drawing.Size(50, 28)
        Me.BtnBlk複写.TabIndex = 6
        Me.BtnBlk複写.Text = "複写"
        Me.ToolTip1.SetToolTip(Me.BtnBlk複写, "ブロック複写")
        Me.BtnBlk複写.UseVisualStyleBackColor = True
        '
        'BtnBlkNo移動
        '
        Me.BtnBlkNo移動.Location = New System.Drawing.Point(61, 150)
        Me.BtnBlkNo移動.Name = "BtnBlkNo移動"
        Me.BtnBlkNo移動.Size = New System.Drawing.Size(62, 28)
        Me.BtnBlkNo移動.TabIndex = 7
        Me.BtnBlkNo移動.Text = "No移動"
        Me.ToolTip1.SetToolTip(Me.BtnBlkNo移動, "ブロックNo(A,B,C･･･)の位置を移動")
        Me.BtnBlkNo移動.UseVisualStyleBackColor = True
        '
        'BtnBlk変形
        '
        Me.BtnBlk変形.Location = New System.Drawing.Point(126, 150)
        Me.BtnBlk変形.Name = "BtnBlk変形"
        Me.BtnBlk変形.Size = New System.Drawing.Size(50, 28)
        Me.BtnBlk変形.TabIndex = 8
        Me.BtnBlk変形.Text = "変形"
        Me.ToolTip1.SetToolTip(Me.BtnBlk変形, "ブロックの構成点を移動")
        Me.BtnBlk変形.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Chk検討点手動編集)
        Me.GroupBox2.Controls.Add(Me.Btn検討点編集海)
        Me.GroupBox2.Controls.Add(Me.Btn検討点編集陸)
        Me.GroupBox2.Controls.Add(Me.LblKentoUmi)
        Me.GroupBox2.Controls.Add(Me.LblKentoRiku)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 270)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(184, 128)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "検討点"
        '
        'Chk検討点手動編集
        '
        Me.Chk検討点手動編集.AutoSize = True
        Me.Chk検討点手動編集.Location = New System.Drawing.Point(8, 22)
        Me.Chk検討点手動編集.Name = "Chk検討点手動編集"
        Me.Chk検討点手動編集.TabIndex = 0
        Me.Chk検討点手動編集.Text = "手動で編集する"
        Me.Chk検討点手動編集.UseVisualStyleBackColor = True
        '
        'Btn検討点編集海
        '
        Me.Btn検討点編集海.Enabled = False
        Me.Btn検討点編集海.Location = New System.Drawing.Point(8, 48)
        Me.Btn検討点編集海.Name = "Btn検討点編集海"
        Me.Btn検討点編集海.Size = New System.Drawing.Size(50, 28)
        Me.Btn検討点編集海.TabIndex = 1
        Me.Btn検討点編集海.Text = "海側"
        Me.Btn検討点編集海.UseVisualStyleBackColor = True
        '
        'Btn検討点編集陸
        '
        Me.Btn検討点編集陸.Enabled = False
        Me.Btn検討点編集陸.Location = New System.Drawing.Point(62, 48)
        Me.Btn検討点編集陸.Name = "Btn検討点編集陸"
        Me.Btn検討点編集陸.Size = New System.Drawing.Size(50, 28)
        Me.Btn検討点編集陸.TabIndex = 2
        Me.Btn検討点編集陸.Text = "陸側"
        Me.Btn検討点編集陸.UseVisualStyleBackColor = True
        '
        'LblKentoUmi
        '
        Me.LblKentoUmi.AutoSize = True
        Me.LblKentoUmi.Location = New System.Drawing.Point(8, 84)
        Me.LblKentoUmi.Name = "LblKentoUmi"
        Me.LblKentoUmi.Text = "海側"
        '
        'LblKentoRiku
        '
        Me.LblKentoRiku.AutoSize = True
        Me.LblKentoRiku.Location = New System.Drawing.Point(8, 104)
        Me.LblKentoRiku.Name = "LblKentoRiku"
        Me.LblKentoRiku.Text = "陸側"
        '
        'Panel寸法線
        '
        Me.Panel寸法線.Controls.Add(Me.BtnH3)
        Me.Panel寸法線.Controls.Add(Me.GroupBox3)
        Me.Panel寸法線.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel寸法線.Location = New System.Drawing.Point(792, 0)
        Me.Panel寸法線.Name = "Panel寸法線"
        Me.Panel寸法線.Size = New System.Drawing.Size(200, 651)
        Me.Panel寸法線.TabIndex = 0
        '
        'BtnH3
        '
        Me.BtnH3.Location = New System.Drawing.Point(166, 2)
        Me.BtnH3.Name = "BtnH3"
        Me.BtnH3.Size = New System.Drawing.Size(26, 24)
        Me.BtnH3.TabIndex = 0
        Me.BtnH3.Text = "?"
        Me.BtnH3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Btn寸法上部)
        Me.GroupBox3.Controls.Add(Me.Btn寸法下部)
        Me.GroupBox3.Controls.Add(Me.Btn寸法海側)
        Me.GroupBox3.Controls.Add(Me.Btn寸法陸側)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(184, 92)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "寸法構成点"
        '
        'Btn寸法上部
        '
        Me.Btn寸法上部.Location = New System.Drawing.Point(8, 22)
        Me.Btn寸法上部.Name = "Btn寸法上部"
        Me.Btn寸法上部.Size = New System.Drawing.Size(80, 28)
        Me.Btn寸法上部.TabIndex = 0
        Me.Btn寸法上部.Text = "上部"
        Me.Btn寸法上部.UseVisualStyleBackColor = True
        '
        'Btn寸法下部
        '
        Me.Btn寸法下部.Location = New System.Drawing.Point(96, 22)
        Me.Btn寸法下部.Name = "Btn寸法下部"
        Me.Btn寸法下部.Size = New System.Drawing.Size(80, 28)
        Me.Btn寸法下部.TabIndex = 1
        Me.Btn寸法下部.Text = "下部"
        Me.Btn寸法下部.UseVisualStyleBackColor = True
        '
        'Btn寸法海側
        '
        Me.Btn寸法海側.Location = New System.Drawing.Point(8, 56)
        Me.Btn寸法海側.Name = "Btn寸法海側"
        Me.Btn寸法海側.Size = New System.Drawing.Size(80, 28)
        Me.Btn寸法海側.TabIndex = 2
        Me.Btn寸法海側.Text = "海側"
        Me.Btn寸法海側.UseVisualStyleBackColor = True
        '
        'Btn寸法陸側
        '
        Me.Btn寸法陸側.Location = New System.Drawing.Point(96, 56)
        Me.Btn寸法陸側.Name = "Btn寸法陸側"
        Me.Btn寸法陸側.Size = New System.Drawing.Size(80, 28)
        Me.Btn寸法陸側.TabIndex = 3
        Me.Btn寸法陸側.Text = "陸側"
        Me.Btn寸法陸側.UseVisualStyleBackColor = True
        '
        'frmTab壁体構成
        '
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.TabControl壁体)
        Me.Name = "frmTab壁体構成"
        Me.Text = "壁体構成"
        Me.TabControl壁体.ResumeLayout(False)
        Me.TabPage壁体形状.ResumeLayout(False)
        Me.TabPage寸法線.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.PicMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel壁体形状.ResumeLayout(False)
        Me.Panel壁体形状.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel寸法線.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl壁体 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage壁体形状 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage寸法線 As System.Windows.Forms.TabPage
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents PicMain As System.Windows.Forms.PictureBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Btn全表示 As System.Windows.Forms.Button
    Friend WithEvents LblNowKento As System.Windows.Forms.Label
    Friend WithEvents Panel壁体形状 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents BtnH2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents BtnBlk移動 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button3D As System.Windows.Forms.Button
    Friend WithEvents BtnBlk複写 As System.Windows.Forms.Button
    Friend WithEvents BtnBlkNo移動 As System.Windows.Forms.Button
    Friend WithEvents BtnBlk変形 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk検討点手動編集 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn検討点編集海 As System.Windows.Forms.Button
    Friend WithEvents Btn検討点編集陸 As System.Windows.Forms.Button
    Friend WithEvents LblKentoUmi As System.Windows.Forms.Label
    Friend WithEvents LblKentoRiku As System.Windows.Forms.Label
    Friend WithEvents Panel寸法線 As System.Windows.Forms.Panel
    Friend WithEvents BtnH3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn寸法上部 As System.Windows.Forms.Button
    Friend WithEvents Btn寸法下部 As System.Windows.Forms.Button
    Friend WithEvents Btn寸法海側 As System.Windows.Forms.Button
    Friend WithEvents Btn寸法陸側 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
