<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTab検討ケース
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl検討ケース = New System.Windows.Forms.TabControl()
        Me.TabPage検討ケース = New System.Windows.Forms.TabPage()
        Me.AeC_GRD検討ケース組合せ = New WindowsApplication1.AEC_GRID()
        Me.Btn組合せ読込 = New System.Windows.Forms.Button()
        Me.Btn組合せ保存 = New System.Windows.Forms.Button()
        Me.TabControl検討ケース.SuspendLayout()
        Me.TabPage検討ケース.SuspendLayout()
        CType(Me.AeC_GRD検討ケース組合せ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl検討ケース
        '
        Me.TabControl検討ケース.Controls.Add(Me.TabPage検討ケース)
        Me.TabControl検討ケース.Location = New System.Drawing.Point(0, 0)
        Me.TabControl検討ケース.Name = "TabControl検討ケース"
        Me.TabControl検討ケース.SelectedIndex = 0
        Me.TabControl検討ケース.Size = New System.Drawing.Size(1400, 600)
        Me.TabControl検討ケース.TabIndex = 0
        '
        'TabPage検討ケース
        '
        Me.TabPage検討ケース.AutoScroll = True
        Me.TabPage検討ケース.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage検討ケース.Controls.Add(Me.Btn組合せ保存)
        Me.TabPage検討ケース.Controls.Add(Me.Btn組合せ読込)
        Me.TabPage検討ケース.Controls.Add(Me.AeC_GRD検討ケース組合せ)
        Me.TabPage検討ケース.Location = New System.Drawing.Point(4, 25)
        Me.TabPage検討ケース.Name = "TabPage検討ケース"
        Me.TabPage検討ケース.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage検討ケース.Size = New System.Drawing.Size(1392, 571)
        Me.TabPage検討ケース.TabIndex = 0
        Me.TabPage検討ケース.Text = "検討ケース"
        '
        'AeC_GRD検討ケース組合せ
        '
        Me.AeC_GRD検討ケース組合せ.AllowUserToAddRows = False
        Me.AeC_GRD検討ケース組合せ.AllowUserToDeleteRows = False
        Me.AeC_GRD検討ケース組合せ.AllowUserToResizeColumns = False
        Me.AeC_GRD検討ケース組合せ.AllowUserToResizeRows = False
        Me.AeC_GRD検討ケース組合せ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AeC_GRD検討ケース組合せ.Location = New System.Drawing.Point(12, 56)
        Me.AeC_GRD検討ケース組合せ.Name = "AeC_GRD検討ケース組合せ"
        Me.AeC_GRD検討ケース組合せ.RowTemplate.Height = 24
        Me.AeC_GRD検討ケース組合せ.Size = New System.Drawing.Size(1360, 320)
        Me.AeC_GRD検討ケース組合せ.TabIndex = 2
        '
        'Btn組合せ読込
        '
        Me.Btn組合せ読込.Location = New System.Drawing.Point(12, 14)
        Me.Btn組合せ読込.Name = "Btn組合せ読込"
        Me.Btn組合せ読込.Size = New System.Drawing.Size(150, 30)
        Me.Btn組合せ読込.TabIndex = 0
        Me.Btn組合せ読込.Text = "組合せの読込..."
        Me.Btn組合せ読込.UseVisualStyleBackColor = True
        '
        'Btn組合せ保存
        '
        Me.Btn組合せ保存.Location = New System.Drawing.Point(170, 14)
        Me.Btn組合せ保存.Name = "Btn組合せ保存"
        Me.Btn組合せ保存.Size = New System.Drawing.Size(150, 30)
        Me.Btn組合せ保存.TabIndex = 1
        Me.Btn組合せ保存.Text = "組合せの保存..."
        Me.Btn組合せ保存.UseVisualStyleBackColor = True
        '
        'frmTab検討ケース
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1400, 600)
        Me.Controls.Add(Me.TabControl検討ケース)
        Me.Name = "frmTab検討ケース"
        Me.Text = "検討ケース"
        Me.TabControl検討ケース.ResumeLayout(False)
        Me.TabPage検討ケース.ResumeLayout(False)
        CType(Me.AeC_GRD検討ケース組合せ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl検討ケース As System.Windows.Forms.TabControl
    Friend WithEvents TabPage検討ケース As System.Windows.Forms.TabPage
    Friend WithEvents AeC_GRD検討ケース組合せ As WindowsApplication1.AEC_GRID
    Friend WithEvents Btn組合せ読込 As System.Windows.Forms.Button
    Friend WithEvents Btn組合せ保存 As System.Windows.Forms.Button
End Class
