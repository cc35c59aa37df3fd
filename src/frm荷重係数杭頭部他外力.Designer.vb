<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm荷重係数杭頭部他外力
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox検討ケース = New System.Windows.Forms.ComboBox()
        Me.Grid荷重係数 = New System.Windows.Forms.DataGridView()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.Grid荷重係数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'Grid荷重係数
        '
        Me.Grid荷重係数.AllowUserToAddRows = False
        Me.Grid荷重係数.AllowUserToDeleteRows = False
        Me.Grid荷重係数.AllowUserToResizeRows = False
        Me.Grid荷重係数.Location = New System.Drawing.Point(16, 46)
        Me.Grid荷重係数.Margin = New System.Windows.Forms.Padding(4)
        Me.Grid荷重係数.Name = "Grid荷重係数"
        Me.Grid荷重係数.RowHeadersVisible = False
        Me.Grid荷重係数.RowTemplate.Height = 24
        Me.Grid荷重係数.Size = New System.Drawing.Size(690, 440)
        Me.Grid荷重係数.TabIndex = 2
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(486, 496)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(104, 30)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(598, 496)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(104, 30)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'frm荷重係数杭頭部他外力
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(722, 538)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.Grid荷重係数)
        Me.Controls.Add(Me.ComboBox検討ケース)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm荷重係数杭頭部他外力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "荷重係数(杭頭部) 他外力"
        CType(Me.Grid荷重係数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox検討ケース As System.Windows.Forms.ComboBox
    Friend WithEvents Grid荷重係数 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
