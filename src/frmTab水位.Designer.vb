<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTab水位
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
        Me.TabControl水位 = New System.Windows.Forms.TabControl()
        Me.TabPage水位 = New System.Windows.Forms.TabPage()
        Me.AeC_GRID水位 = New WindowsApplication1.AEC_GRID()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.BtnH4 = New System.Windows.Forms.Button()
        Me.TabControl水位.SuspendLayout()
        Me.TabPage水位.SuspendLayout()
        CType(Me.AeC_GRID水位, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl水位
        '
        Me.TabControl水位.Controls.Add(Me.TabPage水位)
        Me.TabControl水位.Location = New System.Drawing.Point(0, 0)
        Me.TabControl水位.Name = "TabControl水位"
        Me.TabControl水位.SelectedIndex = 0
        Me.TabControl水位.Size = New System.Drawing.Size(1400, 600)
        Me.TabControl水位.TabIndex = 0
        '
        'TabPage水位
        '
        Me.TabPage水位.AutoScroll = True
        Me.TabPage水位.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage水位.Controls.Add(Me.BtnH4)
        Me.TabPage水位.Controls.Add(Me.Label44)
        Me.TabPage水位.Controls.Add(Me.Label43)
        Me.TabPage水位.Controls.Add(Me.Label40)
        Me.TabPage水位.Controls.Add(Me.Label39)
        Me.TabPage水位.Controls.Add(Me.AeC_GRID水位)
        Me.TabPage水位.Location = New System.Drawing.Point(4, 25)
        Me.TabPage水位.Name = "TabPage水位"
        Me.TabPage水位.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage水位.Size = New System.Drawing.Size(1392, 571)
        Me.TabPage水位.TabIndex = 0
        Me.TabPage水位.Text = "水位"
        '
        'AeC_GRID水位
        '
        Me.AeC_GRID水位.AllowUserToAddRows = False
        Me.AeC_GRID水位.AllowUserToDeleteRows = False
        Me.AeC_GRID水位.AllowUserToResizeColumns = False
        Me.AeC_GRID水位.AllowUserToResizeRows = False
        Me.AeC_GRID水位.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AeC_GRID水位.Location = New System.Drawing.Point(12, 56)
        Me.AeC_GRID水位.Name = "AeC_GRID水位"
        Me.AeC_GRID水位.RowTemplate.Height = 24
        Me.AeC_GRID水位.Size = New System.Drawing.Size(1200, 320)
        Me.AeC_GRID水位.TabIndex = 0
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 20)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(52, 15)
        Me.Label39.Text = "天端高"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(72, 20)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(48, 15)
        Me.Label40.Text = "--- m"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(200, 20)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 15)
        Me.Label43.Text = "設置高"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(260, 20)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 15)
        Me.Label44.Text = "--- m"
        '
        'BtnH4
        '
        Me.BtnH4.Location = New System.Drawing.Point(1004, 1)
        Me.BtnH4.Name = "BtnH4"
        Me.BtnH4.Size = New System.Drawing.Size(32, 30)
        Me.BtnH4.TabIndex = 1
        Me.BtnH4.TabStop = False
        Me.BtnH4.Text = "?"
        Me.BtnH4.UseVisualStyleBackColor = True
        '
        'frmTab水位
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1400, 600)
        Me.Controls.Add(Me.TabControl水位)
        Me.Name = "frmTab水位"
        Me.Text = "水位"
        Me.TabControl水位.ResumeLayout(False)
        Me.TabPage水位.ResumeLayout(False)
        Me.TabPage水位.PerformLayout()
        CType(Me.AeC_GRID水位, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl水位 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage水位 As System.Windows.Forms.TabPage
    Friend WithEvents AeC_GRID水位 As WindowsApplication1.AEC_GRID
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents BtnH4 As System.Windows.Forms.Button
End Class
