<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption共通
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOption共通))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioWXYSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioWXYSw0 = New System.Windows.Forms.RadioButton()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioTeigenSw1Siyou1 = New System.Windows.Forms.RadioButton()
        Me.RadioTeigenSw1Siyou0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioKhAllFlg1 = New System.Windows.Forms.RadioButton()
        Me.RadioKhAllFlg0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioWXYSw1)
        Me.GroupBox1.Controls.Add(Me.RadioWXYSw0)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(213, 86)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "重心／浮力の帳票のX,Y"
        '
        'RadioWXYSw1
        '
        Me.RadioWXYSw1.AutoSize = True
        Me.RadioWXYSw1.Location = New System.Drawing.Point(23, 53)
        Me.RadioWXYSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioWXYSw1.Name = "RadioWXYSw1"
        Me.RadioWXYSw1.Size = New System.Drawing.Size(164, 19)
        Me.RadioWXYSw1.TabIndex = 1
        Me.RadioWXYSw1.TabStop = True
        Me.RadioWXYSw1.Text = "検討点からの作用位置"
        Me.RadioWXYSw1.UseVisualStyleBackColor = True
        '
        'RadioWXYSw0
        '
        Me.RadioWXYSw0.AutoSize = True
        Me.RadioWXYSw0.Location = New System.Drawing.Point(23, 26)
        Me.RadioWXYSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioWXYSw0.Name = "RadioWXYSw0"
        Me.RadioWXYSw0.Size = New System.Drawing.Size(125, 19)
        Me.RadioWXYSw0.TabIndex = 0
        Me.RadioWXYSw0.TabStop = True
        Me.RadioWXYSw0.Text = "重心座標(従来)"
        Me.RadioWXYSw0.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.CausesValidation = False
        Me.ButtonCancel.Location = New System.Drawing.Point(425, 442)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(104, 30)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(303, 442)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(104, 30)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.RadioTeigenSw1Siyou1)
        Me.GroupBox2.Controls.Add(Me.RadioTeigenSw1Siyou0)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 109)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(513, 214)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Mppの低減方法"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(9, 174)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(461, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "※受働土圧の低減オプションを「最大で水平力に低減する」とした場合に有効"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 141)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(193, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "∑MHAll：水平モーメントの合計"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 86)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(185, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Mpp：受働土圧水平モーメント"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 114)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "∑MH：Mppを除いた水平モーメントの合計"
        '
        'RadioTeigenSw1Siyou1
        '
        Me.RadioTeigenSw1Siyou1.AutoSize = True
        Me.RadioTeigenSw1Siyou1.Location = New System.Drawing.Point(23, 50)
        Me.RadioTeigenSw1Siyou1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTeigenSw1Siyou1.Name = "RadioTeigenSw1Siyou1"
        Me.RadioTeigenSw1Siyou1.Size = New System.Drawing.Size(246, 19)
        Me.RadioTeigenSw1Siyou1.TabIndex = 2
        Me.RadioTeigenSw1Siyou1.TabStop = True
        Me.RadioTeigenSw1Siyou1.Text = "Hppを低減した割合を乗じる(旧仕様)"
        Me.RadioTeigenSw1Siyou1.UseVisualStyleBackColor = True
        '
        'RadioTeigenSw1Siyou0
        '
        Me.RadioTeigenSw1Siyou0.AutoSize = True
        Me.RadioTeigenSw1Siyou0.Location = New System.Drawing.Point(23, 22)
        Me.RadioTeigenSw1Siyou0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTeigenSw1Siyou0.Name = "RadioTeigenSw1Siyou0"
        Me.RadioTeigenSw1Siyou0.Size = New System.Drawing.Size(259, 19)
        Me.RadioTeigenSw1Siyou0.TabIndex = 1
        Me.RadioTeigenSw1Siyou0.TabStop = True
        Me.RadioTeigenSw1Siyou0.Text = "∑MH=Mpp(∑MHAll=0)とする(既定値)"
        Me.RadioTeigenSw1Siyou0.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioKhAllFlg1)
        Me.GroupBox3.Controls.Add(Me.RadioKhAllFlg0)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 339)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(513, 86)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "矢板式で「固有周期及び加速度応答スペクトルから算定」を選択可能とする"
        '
        'RadioKhAllFlg1
        '
        Me.RadioKhAllFlg1.AutoSize = True
        Me.RadioKhAllFlg1.Location = New System.Drawing.Point(16, 53)
        Me.RadioKhAllFlg1.Name = "RadioKhAllFlg1"
        Me.RadioKhAllFlg1.Size = New System.Drawing.Size(49, 19)
        Me.RadioKhAllFlg1.TabIndex = 1
        Me.RadioKhAllFlg1.TabStop = True
        Me.RadioKhAllFlg1.Text = "する"
        Me.RadioKhAllFlg1.UseVisualStyleBackColor = True
        '
        'RadioKhAllFlg0
        '
        Me.RadioKhAllFlg0.AutoSize = True
        Me.RadioKhAllFlg0.Location = New System.Drawing.Point(16, 26)
        Me.RadioKhAllFlg0.Name = "RadioKhAllFlg0"
        Me.RadioKhAllFlg0.Size = New System.Drawing.Size(141, 19)
        Me.RadioKhAllFlg0.TabIndex = 0
        Me.RadioKhAllFlg0.TabStop = True
        Me.RadioKhAllFlg0.Text = "しない(入力値のみ)"
        Me.RadioKhAllFlg0.UseVisualStyleBackColor = True
        '
        'frmOption共通
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(545, 491)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmOption共通"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "共通オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioWXYSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioWXYSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioTeigenSw1Siyou1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTeigenSw1Siyou0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioKhAllFlg1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioKhAllFlg0 As System.Windows.Forms.RadioButton
End Class
