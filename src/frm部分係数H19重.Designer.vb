<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm部分係数H19重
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage主要荷重 = New System.Windows.Forms.TabPage()
        Me.Radio海側 = New System.Windows.Forms.RadioButton()
        Me.Radio陸側 = New System.Windows.Forms.RadioButton()
        Me.BtnImport主要荷重 = New System.Windows.Forms.Button()
        Me.BtnExport主要荷重 = New System.Windows.Forms.Button()
        Me.Grid主要荷重 = New System.Windows.Forms.DataGridView()
        Me.TabPage他外力 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox検討ケース = New System.Windows.Forms.ComboBox()
        Me.BtnImport他外力 = New System.Windows.Forms.Button()
        Me.BtnExport他外力 = New System.Windows.Forms.Button()
        Me.Grid他外力 = New System.Windows.Forms.DataGridView()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage主要荷重.SuspendLayout()
        Me.TabPage他外力.SuspendLayout()
        CType(Me.Grid主要荷重, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid他外力, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage主要荷重)
        Me.TabControl1.Controls.Add(Me.TabPage他外力)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(740, 560)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage主要荷重
        '
        Me.TabPage主要荷重.Controls.Add(Me.Radio海側)
        Me.TabPage主要荷重.Controls.Add(Me.Radio陸側)
        Me.TabPage主要荷重.Controls.Add(Me.BtnImport主要荷重)
        Me.TabPage主要荷重.Controls.Add(Me.BtnExport主要荷重)
        Me.TabPage主要荷重.Controls.Add(Me.Grid主要荷重)
        Me.TabPage主要荷重.Location = New System.Drawing.Point(4, 25)
        Me.TabPage主要荷重.Name = "TabPage主要荷重"
        Me.TabPage主要荷重.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage主要荷重.Size = New System.Drawing.Size(732, 531)
        Me.TabPage主要荷重.TabIndex = 0
        Me.TabPage主要荷重.Text = "主要荷重"
        Me.TabPage主要荷重.UseVisualStyleBackColor = True
        '
        'Radio海側
        '
        Me.Radio海側.AutoSize = True
        Me.Radio海側.Location = New System.Drawing.Point(16, 14)
        Me.Radio海側.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio海側.Name = "Radio海側"
        Me.Radio海側.Size = New System.Drawing.Size(50, 19)
        Me.Radio海側.TabIndex = 0
        Me.Radio海側.TabStop = True
        Me.Radio海側.Text = "海→"
        Me.Radio海側.UseVisualStyleBackColor = True
        '
        'Radio陸側
        '
        Me.Radio陸側.AutoSize = True
        Me.Radio陸側.Location = New System.Drawing.Point(100, 14)
        Me.Radio陸側.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio陸側.Name = "Radio陸側"
        Me.Radio陸側.Size = New System.Drawing.Size(50, 19)
        Me.Radio陸側.TabIndex = 1
        Me.Radio陸側.TabStop = True
        Me.Radio陸側.Text = "←陸"
        Me.Radio陸側.UseVisualStyleBackColor = True
        '
        'BtnImport主要荷重
        '
        Me.BtnImport主要荷重.Location = New System.Drawing.Point(450, 8)
        Me.BtnImport主要荷重.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnImport主要荷重.Name = "BtnImport主要荷重"
        Me.BtnImport主要荷重.Size = New System.Drawing.Size(120, 30)
        Me.BtnImport主要荷重.TabIndex = 2
        Me.BtnImport主要荷重.Text = "インポート"
        Me.BtnImport主要荷重.UseVisualStyleBackColor = True
        '
        'BtnExport主要荷重
        '
        Me.BtnExport主要荷重.Location = New System.Drawing.Point(578, 8)
        Me.BtnExport主要荷重.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnExport主要荷重.Name = "BtnExport主要荷重"
        Me.BtnExport主要荷重.Size = New System.Drawing.Size(120, 30)
        Me.BtnExport主要荷重.TabIndex = 3
        Me.BtnExport主要荷重.Text = "エクスポート"
        Me.BtnExport主要荷重.UseVisualStyleBackColor = True
        '
        'Grid主要荷重
        '
        Me.Grid主要荷重.AllowUserToAddRows = False
        Me.Grid主要荷重.AllowUserToDeleteRows = False
        Me.Grid主要荷重.AllowUserToResizeRows = False
        Me.Grid主要荷重.Location = New System.Drawing.Point(16, 46)
        Me.Grid主要荷重.Margin = New System.Windows.Forms.Padding(4)
        Me.Grid主要荷重.Name = "Grid主要荷重"
        Me.Grid主要荷重.RowHeadersVisible = False
        Me.Grid主要荷重.RowTemplate.Height = 24
        Me.Grid主要荷重.Size = New System.Drawing.Size(700, 470)
        Me.Grid主要荷重.TabIndex = 4
        '
        'TabPage他外力
        '
        Me.TabPage他外力.Controls.Add(Me.Label1)
        Me.TabPage他外力.Controls.Add(Me.ComboBox検討ケース)
        Me.TabPage他外力.Controls.Add(Me.BtnImport他外力)
        Me.TabPage他外力.Controls.Add(Me.BtnExport他外力)
        Me.TabPage他外力.Controls.Add(Me.Grid他外力)
        Me.TabPage他外力.Location = New System.Drawing.Point(4, 25)
        Me.TabPage他外力.Name = "TabPage他外力"
        Me.TabPage他外力.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage他外力.Size = New System.Drawing.Size(732, 531)
        Me.TabPage他外力.TabIndex = 1
        Me.TabPage他外力.Text = "他外力"
        Me.TabPage他外力.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "検討ケース"
        '
        'ComboBox検討ケース
        '
        Me.ComboBox検討ケース.Location = New System.Drawing.Point(110, 12)
        Me.ComboBox検討ケース.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox検討ケース.Name = "ComboBox検討ケース"
        Me.ComboBox検討ケース.Size = New System.Drawing.Size(300, 23)
        Me.ComboBox検討ケース.TabIndex = 1
        Me.ComboBox検討ケース.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox検討ケース.FormattingEnabled = True
        '
        'BtnImport他外力
        '
        Me.BtnImport他外力.Location = New System.Drawing.Point(450, 8)
        Me.BtnImport他外力.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnImport他外力.Name = "BtnImport他外力"
        Me.BtnImport他外力.Size = New System.Drawing.Size(120, 30)
        Me.BtnImport他外力.TabIndex = 2
        Me.BtnImport他外力.Text = "インポート"
        Me.BtnImport他外力.UseVisualStyleBackColor = True
        '
        'BtnExport他外力
        '
        Me.BtnExport他外力.Location = New System.Drawing.Point(578, 8)
        Me.BtnExport他外力.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnExport他外力.Name = "BtnExport他外力"
        Me.BtnExport他外力.Size = New System.Drawing.Size(120, 30)
        Me.BtnExport他外力.TabIndex = 3
        Me.BtnExport他外力.Text = "エクスポート"
        Me.BtnExport他外力.UseVisualStyleBackColor = True
        '
        'Grid他外力
        '
        Me.Grid他外力.AllowUserToAddRows = False
        Me.Grid他外力.AllowUserToDeleteRows = False
        Me.Grid他外力.AllowUserToResizeRows = False
        Me.Grid他外力.Location = New System.Drawing.Point(16, 46)
        Me.Grid他外力.Margin = New System.Windows.Forms.Padding(4)
        Me.Grid他外力.Name = "Grid他外力"
        Me.Grid他外力.RowHeadersVisible = False
        Me.Grid他外力.RowTemplate.Height = 24
        Me.Grid他外力.Size = New System.Drawing.Size(700, 470)
        Me.Grid他外力.TabIndex = 4
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(536, 580)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(104, 30)
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(648, 580)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(104, 30)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'frm部分係数H19重
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(764, 620)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm部分係数H19重"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "部分係数(H19) 重力式"
        CType(Me.Grid主要荷重, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid他外力, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage他外力.ResumeLayout(False)
        Me.TabPage他外力.PerformLayout()
        Me.TabPage主要荷重.ResumeLayout(False)
        Me.TabPage主要荷重.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage主要荷重 As System.Windows.Forms.TabPage
    Friend WithEvents Radio海側 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio陸側 As System.Windows.Forms.RadioButton
    Friend WithEvents BtnImport主要荷重 As System.Windows.Forms.Button
    Friend WithEvents BtnExport主要荷重 As System.Windows.Forms.Button
    Friend WithEvents Grid主要荷重 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage他外力 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox検討ケース As System.Windows.Forms.ComboBox
    Friend WithEvents BtnImport他外力 As System.Windows.Forms.Button
    Friend WithEvents BtnExport他外力 As System.Windows.Forms.Button
    Friend WithEvents Grid他外力 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
