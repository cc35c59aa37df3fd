<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm受働土圧直接入力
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
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm受働土圧直接入力))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelG2W1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelG2W2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelG2W3 = New System.Windows.Forms.Panel()
        Me.Panel他外力集中分布共通部 = New System.Windows.Forms.Panel()
        Me.Radio他外力集中分布1 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力集中分布2 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力集中分布3 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力集中分布4 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力集中分布5 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力集中分布6 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力集中分布7 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力集中分布8 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力集中分布9 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力集中分布10 = New System.Windows.Forms.RadioButton()
        Me.Panel128 = New System.Windows.Forms.Panel()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.PanelW2 = New System.Windows.Forms.Panel()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.PanelW3 = New System.Windows.Forms.Panel()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.PanelW1 = New System.Windows.Forms.Panel()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Panel160 = New System.Windows.Forms.Panel()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Panel159 = New System.Windows.Forms.Panel()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Panel158 = New System.Windows.Forms.Panel()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Panel157 = New System.Windows.Forms.Panel()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Panel151 = New System.Windows.Forms.Panel()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Panel156 = New System.Windows.Forms.Panel()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.PanelNo = New System.Windows.Forms.Panel()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Panel155 = New System.Windows.Forms.Panel()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Panel153 = New System.Windows.Forms.Panel()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Panel154 = New System.Windows.Forms.Panel()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.AeC_GRID他外力集中分布検討ケース = New WindowsApplication1.AEC_GRID()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.LblJD天端 = New System.Windows.Forms.Label()
        Me.RadioHanniJD_JogenSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioHanniJD_JogenSw0 = New System.Windows.Forms.RadioButton()
        Me.TxtHanniJD_JogenHM = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblJD設置 = New System.Windows.Forms.Label()
        Me.RadioHanniJD_KagenSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioHanniJD_KagenSw0 = New System.Windows.Forms.RadioButton()
        Me.TxtHanniJD_KagenHM = New System.Windows.Forms.TextBox()
        Me.AeC_GRID1 = New WindowsApplication1.AEC_GRID()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.PanelG2W1.SuspendLayout()
        Me.PanelG2W2.SuspendLayout()
        Me.PanelG2W3.SuspendLayout()
        Me.Panel他外力集中分布共通部.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.PanelW2.SuspendLayout()
        Me.PanelW3.SuspendLayout()
        Me.PanelW1.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.Panel157.SuspendLayout()
        Me.Panel151.SuspendLayout()
        Me.Panel156.SuspendLayout()
        Me.PanelNo.SuspendLayout()
        Me.Panel155.SuspendLayout()
        Me.Panel153.SuspendLayout()
        Me.Panel154.SuspendLayout()
        CType(Me.AeC_GRID他外力集中分布検討ケース, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 15)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "No"
        '
        'PanelG2W1
        '
        Me.PanelG2W1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelG2W1.Controls.Add(Me.Label1)
        Me.PanelG2W1.Location = New System.Drawing.Point(374, 16)
        Me.PanelG2W1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelG2W1.Name = "PanelG2W1"
        Me.PanelG2W1.Size = New System.Drawing.Size(55, 48)
        Me.PanelG2W1.TabIndex = 448
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 25)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "(m)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 4)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 15)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Y(標高)"
        '
        'PanelG2W2
        '
        Me.PanelG2W2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelG2W2.Controls.Add(Me.Label2)
        Me.PanelG2W2.Controls.Add(Me.Label3)
        Me.PanelG2W2.Location = New System.Drawing.Point(428, 16)
        Me.PanelG2W2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelG2W2.Name = "PanelG2W2"
        Me.PanelG2W2.Size = New System.Drawing.Size(70, 48)
        Me.PanelG2W2.TabIndex = 447
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 25)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 15)
        Me.Label4.TabIndex = 182
        Me.Label4.Text = "(kN/m2)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 4)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "作用力"
        '
        'PanelG2W3
        '
        Me.PanelG2W3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelG2W3.Controls.Add(Me.Label4)
        Me.PanelG2W3.Controls.Add(Me.Label5)
        Me.PanelG2W3.Location = New System.Drawing.Point(497, 16)
        Me.PanelG2W3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelG2W3.Name = "PanelG2W3"
        Me.PanelG2W3.Size = New System.Drawing.Size(71, 48)
        Me.PanelG2W3.TabIndex = 449
        '
        'Panel他外力集中分布共通部
        '
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布1)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布2)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布3)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布4)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布5)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布6)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布7)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布8)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布9)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布10)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel128)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.PanelW2)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.PanelW3)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.PanelW1)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel160)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel159)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel158)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel157)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel151)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel156)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.PanelNo)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel155)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel153)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel154)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.AeC_GRID他外力集中分布検討ケース)
        Me.Panel他外力集中分布共通部.Location = New System.Drawing.Point(16, 15)
        Me.Panel他外力集中分布共通部.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel他外力集中分布共通部.Name = "Panel他外力集中分布共通部"
        Me.Panel他外力集中分布共通部.Size = New System.Drawing.Size(352, 282)
        Me.Panel他外力集中分布共通部.TabIndex = 0
        '
        'Radio他外力集中分布1
        '
        Me.Radio他外力集中分布1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布1.Checked = True
        Me.Radio他外力集中分布1.Location = New System.Drawing.Point(282, 48)
        Me.Radio他外力集中分布1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布1.Name = "Radio他外力集中分布1"
        Me.Radio他外力集中分布1.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布1.TabIndex = 0
        Me.Radio他外力集中分布1.TabStop = True
        Me.Radio他外力集中分布1.Tag = "0"
        Me.Radio他外力集中分布1.Text = "→"
        Me.Radio他外力集中分布1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布1.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布2
        '
        Me.Radio他外力集中分布2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布2.Location = New System.Drawing.Point(282, 71)
        Me.Radio他外力集中分布2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布2.Name = "Radio他外力集中分布2"
        Me.Radio他外力集中分布2.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布2.TabIndex = 1
        Me.Radio他外力集中分布2.Tag = "1"
        Me.Radio他外力集中分布2.Text = "→"
        Me.Radio他外力集中分布2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布2.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布3
        '
        Me.Radio他外力集中分布3.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布3.Location = New System.Drawing.Point(282, 94)
        Me.Radio他外力集中分布3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布3.Name = "Radio他外力集中分布3"
        Me.Radio他外力集中分布3.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布3.TabIndex = 2
        Me.Radio他外力集中分布3.Tag = "2"
        Me.Radio他外力集中分布3.Text = "→"
        Me.Radio他外力集中分布3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布3.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布4
        '
        Me.Radio他外力集中分布4.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布4.Location = New System.Drawing.Point(282, 117)
        Me.Radio他外力集中分布4.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布4.Name = "Radio他外力集中分布4"
        Me.Radio他外力集中分布4.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布4.TabIndex = 3
        Me.Radio他外力集中分布4.Tag = "3"
        Me.Radio他外力集中分布4.Text = "→"
        Me.Radio他外力集中分布4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布4.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布5
        '
        Me.Radio他外力集中分布5.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布5.Location = New System.Drawing.Point(282, 140)
        Me.Radio他外力集中分布5.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布5.Name = "Radio他外力集中分布5"
        Me.Radio他外力集中分布5.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布5.TabIndex = 4
        Me.Radio他外力集中分布5.Tag = "4"
        Me.Radio他外力集中分布5.Text = "→"
        Me.Radio他外力集中分布5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布5.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布6
        '
        Me.Radio他外力集中分布6.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布6.Location = New System.Drawing.Point(282, 163)
        Me.Radio他外力集中分布6.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布6.Name = "Radio他外力集中分布6"
        Me.Radio他外力集中分布6.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布6.TabIndex = 5
        Me.Radio他外力集中分布6.Tag = "5"
        Me.Radio他外力集中分布6.Text = "→"
        Me.Radio他外力集中分布6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布6.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布7
        '
        Me.Radio他外力集中分布7.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布7.Location = New System.Drawing.Point(282, 186)
        Me.Radio他外力集中分布7.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布7.Name = "Radio他外力集中分布7"
        Me.Radio他外力集中分布7.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布7.TabIndex = 6
        Me.Radio他外力集中分布7.Tag = "6"
        Me.Radio他外力集中分布7.Text = "→"
        Me.Radio他外力集中分布7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布7.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布8
        '
        Me.Radio他外力集中分布8.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布8.Location = New System.Drawing.Point(282, 209)
        Me.Radio他外力集中分布8.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布8.Name = "Radio他外力集中分布8"
        Me.Radio他外力集中分布8.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布8.TabIndex = 7
        Me.Radio他外力集中分布8.Tag = "7"
        Me.Radio他外力集中分布8.Text = "→"
        Me.Radio他外力集中分布8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布8.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布9
        '
        Me.Radio他外力集中分布9.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布9.Location = New System.Drawing.Point(282, 233)
        Me.Radio他外力集中分布9.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布9.Name = "Radio他外力集中分布9"
        Me.Radio他外力集中分布9.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布9.TabIndex = 8
        Me.Radio他外力集中分布9.Tag = "8"
        Me.Radio他外力集中分布9.Text = "→"
        Me.Radio他外力集中分布9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布9.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布10
        '
        Me.Radio他外力集中分布10.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布10.Location = New System.Drawing.Point(282, 255)
        Me.Radio他外力集中分布10.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio他外力集中分布10.Name = "Radio他外力集中分布10"
        Me.Radio他外力集中分布10.Size = New System.Drawing.Size(69, 24)
        Me.Radio他外力集中分布10.TabIndex = 9
        Me.Radio他外力集中分布10.Tag = "9"
        Me.Radio他外力集中分布10.Text = "→"
        Me.Radio他外力集中分布10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力集中分布10.UseVisualStyleBackColor = True
        '
        'Panel128
        '
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.Label268)
        Me.Panel128.Location = New System.Drawing.Point(1, 1)
        Me.Panel128.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(26, 48)
        Me.Panel128.TabIndex = 315
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(0, 14)
        Me.Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(25, 15)
        Me.Label268.TabIndex = 3
        Me.Label268.Text = "No"
        '
        'PanelW2
        '
        Me.PanelW2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelW2.Controls.Add(Me.Label270)
        Me.PanelW2.Location = New System.Drawing.Point(59, 1)
        Me.PanelW2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelW2.Name = "PanelW2"
        Me.PanelW2.Size = New System.Drawing.Size(177, 48)
        Me.PanelW2.TabIndex = 314
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(64, 16)
        Me.Label270.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(37, 15)
        Me.Label270.TabIndex = 3
        Me.Label270.Text = "名称"
        '
        'PanelW3
        '
        Me.PanelW3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelW3.Controls.Add(Me.Label269)
        Me.PanelW3.Location = New System.Drawing.Point(235, 1)
        Me.PanelW3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelW3.Name = "PanelW3"
        Me.PanelW3.Size = New System.Drawing.Size(46, 48)
        Me.PanelW3.TabIndex = 313
        '
        'Label269
        '
        Me.Label269.Location = New System.Drawing.Point(4, 8)
        Me.Label269.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(48, 38)
        Me.Label269.TabIndex = 8
        Me.Label269.Text = "検討方向"
        '
        'PanelW1
        '
        Me.PanelW1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelW1.Controls.Add(Me.Label267)
        Me.PanelW1.Location = New System.Drawing.Point(26, 1)
        Me.PanelW1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelW1.Name = "PanelW1"
        Me.PanelW1.Size = New System.Drawing.Size(34, 48)
        Me.PanelW1.TabIndex = 312
        '
        'Label267
        '
        Me.Label267.Location = New System.Drawing.Point(6, 8)
        Me.Label267.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(27, 35)
        Me.Label267.TabIndex = 3
        Me.Label267.Text = "検討"
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.Label300)
        Me.Panel160.Location = New System.Drawing.Point(1, 232)
        Me.Panel160.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(26, 24)
        Me.Panel160.TabIndex = 348
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(11, 5)
        Me.Label300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(15, 15)
        Me.Label300.TabIndex = 25
        Me.Label300.Text = "9"
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.Label299)
        Me.Panel159.Location = New System.Drawing.Point(1, 94)
        Me.Panel159.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(26, 24)
        Me.Panel159.TabIndex = 344
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(11, 4)
        Me.Label299.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(15, 15)
        Me.Label299.TabIndex = 22
        Me.Label299.Text = "3"
        '
        'Panel158
        '
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.Label298)
        Me.Panel158.Location = New System.Drawing.Point(1, 186)
        Me.Panel158.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(26, 24)
        Me.Panel158.TabIndex = 347
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(11, 4)
        Me.Label298.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(15, 15)
        Me.Label298.TabIndex = 26
        Me.Label298.Text = "7"
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.Label297)
        Me.Panel157.Location = New System.Drawing.Point(1, 163)
        Me.Panel157.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(26, 24)
        Me.Panel157.TabIndex = 342
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(11, 4)
        Me.Label297.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(15, 15)
        Me.Label297.TabIndex = 25
        Me.Label297.Text = "6"
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.Label291)
        Me.Panel151.Location = New System.Drawing.Point(1, 117)
        Me.Panel151.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(26, 24)
        Me.Panel151.TabIndex = 345
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(11, 4)
        Me.Label291.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(15, 15)
        Me.Label291.TabIndex = 23
        Me.Label291.Text = "4"
        '
        'Panel156
        '
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.Label296)
        Me.Panel156.Location = New System.Drawing.Point(1, 209)
        Me.Panel156.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(26, 24)
        Me.Panel156.TabIndex = 349
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(11, 4)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(15, 15)
        Me.Label296.TabIndex = 24
        Me.Label296.Text = "8"
        '
        'PanelNo
        '
        Me.PanelNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo.Controls.Add(Me.Label292)
        Me.PanelNo.Location = New System.Drawing.Point(1, 48)
        Me.PanelNo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo.Name = "PanelNo"
        Me.PanelNo.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo.TabIndex = 341
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(11, 4)
        Me.Label292.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(15, 15)
        Me.Label292.TabIndex = 20
        Me.Label292.Text = "1"
        '
        'Panel155
        '
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.Label295)
        Me.Panel155.Location = New System.Drawing.Point(1, 140)
        Me.Panel155.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(26, 24)
        Me.Panel155.TabIndex = 346
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(11, 4)
        Me.Label295.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(15, 15)
        Me.Label295.TabIndex = 24
        Me.Label295.Text = "5"
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.Label293)
        Me.Panel153.Location = New System.Drawing.Point(1, 255)
        Me.Panel153.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(26, 25)
        Me.Panel153.TabIndex = 350
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(3, 4)
        Me.Label293.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(23, 15)
        Me.Label293.TabIndex = 26
        Me.Label293.Text = "10"
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.Label294)
        Me.Panel154.Location = New System.Drawing.Point(1, 71)
        Me.Panel154.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(26, 24)
        Me.Panel154.TabIndex = 343
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(11, 4)
        Me.Label294.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(15, 15)
        Me.Label294.TabIndex = 21
        Me.Label294.Text = "2"
        '
        'AeC_GRID他外力集中分布検討ケース
        '
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Cell_Col_Flg = True
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Cell_EditFlg = True
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Cell_MIN_Value = 0.0R
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID他外力集中分布検討ケース.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID他外力集中分布検討ケース.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID他外力集中分布検討ケース.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID他外力集中分布検討ケース.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_EnterFlg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_GridName = ""
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Gyo_CFlg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Gyo_Nmax = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID他外力集中分布検討ケース.AEC_HelpMsgFlag = False
        Me.AeC_GRID他外力集中分布検討ケース.Aec_Img_Click_Flg = True
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Img_Enb_Change = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_LineMenuFlag = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_LineNoFlag = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_ReadOnly_Flg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_RowCount = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToAddRows = False
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToResizeRows = False
        Me.AeC_GRID他外力集中分布検討ケース.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力集中分布検討ケース.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.AeC_GRID他外力集中分布検討ケース.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID他外力集中分布検討ケース.DefaultCellStyle = DataGridViewCellStyle26
        Me.AeC_GRID他外力集中分布検討ケース.Enabled = False
        Me.AeC_GRID他外力集中分布検討ケース.Location = New System.Drawing.Point(25, 48)
        Me.AeC_GRID他外力集中分布検討ケース.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID他外力集中分布検討ケース.Name = "AeC_GRID他外力集中分布検討ケース"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力集中分布検討ケース.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.AeC_GRID他外力集中分布検討ケース.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力集中分布検討ケース.RowTemplate.Height = 18
        Me.AeC_GRID他外力集中分布検討ケース.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID他外力集中分布検討ケース.ShowCellToolTips = False
        Me.AeC_GRID他外力集中分布検討ケース.Size = New System.Drawing.Size(128, 114)
        Me.AeC_GRID他外力集中分布検討ケース.TabIndex = 11
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(556, 438)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(88, 30)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "キャンセル"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(556, 395)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 30)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 305)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(349, 39)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "現在の受働土圧を他の検討ケースに適用"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.LblJD天端)
        Me.GroupBox51.Controls.Add(Me.RadioHanniJD_JogenSw1)
        Me.GroupBox51.Controls.Add(Me.RadioHanniJD_JogenSw0)
        Me.GroupBox51.Controls.Add(Me.TxtHanniJD_JogenHM)
        Me.GroupBox51.Location = New System.Drawing.Point(16, 386)
        Me.GroupBox51.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Size = New System.Drawing.Size(225, 82)
        Me.GroupBox51.TabIndex = 3
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "作用範囲－上限高(m)"
        '
        'LblJD天端
        '
        Me.LblJD天端.AutoSize = True
        Me.LblJD天端.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblJD天端.Location = New System.Drawing.Point(145, 25)
        Me.LblJD天端.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblJD天端.Name = "LblJD天端"
        Me.LblJD天端.Size = New System.Drawing.Size(63, 15)
        Me.LblJD天端.TabIndex = 0
        Me.LblJD天端.Text = "99.999m"
        '
        'RadioHanniJD_JogenSw1
        '
        Me.RadioHanniJD_JogenSw1.AutoSize = True
        Me.RadioHanniJD_JogenSw1.Location = New System.Drawing.Point(13, 50)
        Me.RadioHanniJD_JogenSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHanniJD_JogenSw1.Name = "RadioHanniJD_JogenSw1"
        Me.RadioHanniJD_JogenSw1.Size = New System.Drawing.Size(110, 19)
        Me.RadioHanniJD_JogenSw1.TabIndex = 1
        Me.RadioHanniJD_JogenSw1.TabStop = True
        Me.RadioHanniJD_JogenSw1.Text = "入力値(標高)"
        Me.RadioHanniJD_JogenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniJD_JogenSw0
        '
        Me.RadioHanniJD_JogenSw0.AutoSize = True
        Me.RadioHanniJD_JogenSw0.Location = New System.Drawing.Point(13, 22)
        Me.RadioHanniJD_JogenSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHanniJD_JogenSw0.Name = "RadioHanniJD_JogenSw0"
        Me.RadioHanniJD_JogenSw0.Size = New System.Drawing.Size(110, 19)
        Me.RadioHanniJD_JogenSw0.TabIndex = 0
        Me.RadioHanniJD_JogenSw0.TabStop = True
        Me.RadioHanniJD_JogenSw0.Text = "自動(天端高)"
        Me.RadioHanniJD_JogenSw0.UseVisualStyleBackColor = True
        '
        'TxtHanniJD_JogenHM
        '
        Me.TxtHanniJD_JogenHM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanniJD_JogenHM.Location = New System.Drawing.Point(135, 49)
        Me.TxtHanniJD_JogenHM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanniJD_JogenHM.Name = "TxtHanniJD_JogenHM"
        Me.TxtHanniJD_JogenHM.Size = New System.Drawing.Size(80, 22)
        Me.TxtHanniJD_JogenHM.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblJD設置)
        Me.GroupBox1.Controls.Add(Me.RadioHanniJD_KagenSw1)
        Me.GroupBox1.Controls.Add(Me.RadioHanniJD_KagenSw0)
        Me.GroupBox1.Controls.Add(Me.TxtHanniJD_KagenHM)
        Me.GroupBox1.Location = New System.Drawing.Point(260, 386)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(225, 82)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "作用範囲－下限高(m)"
        '
        'LblJD設置
        '
        Me.LblJD設置.AutoSize = True
        Me.LblJD設置.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblJD設置.Location = New System.Drawing.Point(145, 25)
        Me.LblJD設置.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblJD設置.Name = "LblJD設置"
        Me.LblJD設置.Size = New System.Drawing.Size(63, 15)
        Me.LblJD設置.TabIndex = 0
        Me.LblJD設置.Text = "99.999m"
        '
        'RadioHanniJD_KagenSw1
        '
        Me.RadioHanniJD_KagenSw1.AutoSize = True
        Me.RadioHanniJD_KagenSw1.Location = New System.Drawing.Point(13, 50)
        Me.RadioHanniJD_KagenSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHanniJD_KagenSw1.Name = "RadioHanniJD_KagenSw1"
        Me.RadioHanniJD_KagenSw1.Size = New System.Drawing.Size(110, 19)
        Me.RadioHanniJD_KagenSw1.TabIndex = 1
        Me.RadioHanniJD_KagenSw1.TabStop = True
        Me.RadioHanniJD_KagenSw1.Text = "入力値(標高)"
        Me.RadioHanniJD_KagenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniJD_KagenSw0
        '
        Me.RadioHanniJD_KagenSw0.AutoSize = True
        Me.RadioHanniJD_KagenSw0.Location = New System.Drawing.Point(13, 22)
        Me.RadioHanniJD_KagenSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHanniJD_KagenSw0.Name = "RadioHanniJD_KagenSw0"
        Me.RadioHanniJD_KagenSw0.Size = New System.Drawing.Size(110, 19)
        Me.RadioHanniJD_KagenSw0.TabIndex = 0
        Me.RadioHanniJD_KagenSw0.TabStop = True
        Me.RadioHanniJD_KagenSw0.Text = "自動(設置高)"
        Me.RadioHanniJD_KagenSw0.UseVisualStyleBackColor = True
        '
        'TxtHanniJD_KagenHM
        '
        Me.TxtHanniJD_KagenHM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanniJD_KagenHM.Location = New System.Drawing.Point(135, 49)
        Me.TxtHanniJD_KagenHM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanniJD_KagenHM.Name = "TxtHanniJD_KagenHM"
        Me.TxtHanniJD_KagenHM.Size = New System.Drawing.Size(80, 22)
        Me.TxtHanniJD_KagenHM.TabIndex = 1
        '
        'AeC_GRID1
        '
        Me.AeC_GRID1.AEC_Cell_Col_Flg = True
        Me.AeC_GRID1.AEC_Cell_EditFlg = True
        Me.AeC_GRID1.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRID1.AEC_Cell_MIN_Value = 0.0R
        Me.AeC_GRID1.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID1.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID1.AEC_EnterFlg = False
        Me.AeC_GRID1.AEC_GridName = ""
        Me.AeC_GRID1.AEC_Gyo_CFlg = False
        Me.AeC_GRID1.AEC_Gyo_Nmax = 0
        Me.AeC_GRID1.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID1.AEC_HelpMsgFlag = False
        Me.AeC_GRID1.Aec_Img_Click_Flg = True
        Me.AeC_GRID1.AEC_Img_Enb_Change = 0
        Me.AeC_GRID1.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID1.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID1.AEC_LineMenuFlag = False
        Me.AeC_GRID1.AEC_LineNoFlag = False
        Me.AeC_GRID1.AEC_ReadOnly_Flg = False
        Me.AeC_GRID1.AEC_RowCount = 0
        Me.AeC_GRID1.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID1.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID1.AllowUserToAddRows = False
        Me.AeC_GRID1.AllowUserToDeleteRows = False
        Me.AeC_GRID1.AllowUserToResizeColumns = False
        Me.AeC_GRID1.AllowUserToResizeRows = False
        Me.AeC_GRID1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.AeC_GRID1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID1.DefaultCellStyle = DataGridViewCellStyle29
        Me.AeC_GRID1.Location = New System.Drawing.Point(374, 63)
        Me.AeC_GRID1.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID1.Name = "AeC_GRID1"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.AeC_GRID1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID1.RowTemplate.Height = 18
        Me.AeC_GRID1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID1.ShowCellToolTips = False
        Me.AeC_GRID1.Size = New System.Drawing.Size(128, 114)
        Me.AeC_GRID1.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.Location = New System.Drawing.Point(377, 352)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(281, 15)
        Me.Label47.TabIndex = 476
        Me.Label47.Text = "※作用位置Y(標高)は降順で入力してください"
        '
        'frm受働土圧直接入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 485)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox51)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Panel他外力集中分布共通部)
        Me.Controls.Add(Me.PanelG2W3)
        Me.Controls.Add(Me.PanelG2W1)
        Me.Controls.Add(Me.AeC_GRID1)
        Me.Controls.Add(Me.PanelG2W2)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(Resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm受働土圧直接入力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "受働土圧直接入力詳細"
        Me.PanelG2W1.ResumeLayout(False)
        Me.PanelG2W1.PerformLayout()
        Me.PanelG2W2.ResumeLayout(False)
        Me.PanelG2W2.PerformLayout()
        Me.PanelG2W3.ResumeLayout(False)
        Me.PanelG2W3.PerformLayout()
        Me.Panel他外力集中分布共通部.ResumeLayout(False)
        Me.Panel128.ResumeLayout(False)
        Me.Panel128.PerformLayout()
        Me.PanelW2.ResumeLayout(False)
        Me.PanelW2.PerformLayout()
        Me.PanelW3.ResumeLayout(False)
        Me.PanelW1.ResumeLayout(False)
        Me.Panel160.ResumeLayout(False)
        Me.Panel160.PerformLayout()
        Me.Panel159.ResumeLayout(False)
        Me.Panel159.PerformLayout()
        Me.Panel158.ResumeLayout(False)
        Me.Panel158.PerformLayout()
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel151.ResumeLayout(False)
        Me.Panel151.PerformLayout()
        Me.Panel156.ResumeLayout(False)
        Me.Panel156.PerformLayout()
        Me.PanelNo.ResumeLayout(False)
        Me.PanelNo.PerformLayout()
        Me.Panel155.ResumeLayout(False)
        Me.Panel155.PerformLayout()
        Me.Panel153.ResumeLayout(False)
        Me.Panel153.PerformLayout()
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        CType(Me.AeC_GRID他外力集中分布検討ケース, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelG2W1 As System.Windows.Forms.Panel
    Friend WithEvents AeC_GRID1 As WindowsApplication1.AEC_GRID
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelG2W2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelG2W3 As System.Windows.Forms.Panel
    Friend WithEvents Panel他外力集中分布共通部 As System.Windows.Forms.Panel
    Friend WithEvents Radio他外力集中分布1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力集中分布2 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力集中分布3 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力集中分布4 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力集中分布5 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力集中分布6 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力集中分布7 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力集中分布8 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力集中分布9 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力集中分布10 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel128 As System.Windows.Forms.Panel
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents PanelW2 As System.Windows.Forms.Panel
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents PanelW3 As System.Windows.Forms.Panel
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents PanelW1 As System.Windows.Forms.Panel
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Panel160 As System.Windows.Forms.Panel
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Panel159 As System.Windows.Forms.Panel
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents Panel158 As System.Windows.Forms.Panel
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents Panel157 As System.Windows.Forms.Panel
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents Panel151 As System.Windows.Forms.Panel
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Panel156 As System.Windows.Forms.Panel
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents PanelNo As System.Windows.Forms.Panel
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents Panel155 As System.Windows.Forms.Panel
    Friend WithEvents Label295 As System.Windows.Forms.Label
    Friend WithEvents Panel153 As System.Windows.Forms.Panel
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents Panel154 As System.Windows.Forms.Panel
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID他外力集中分布検討ケース As WindowsApplication1.AEC_GRID
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox51 As System.Windows.Forms.GroupBox
    Friend WithEvents LblJD天端 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniJD_JogenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioHanniJD_JogenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHanniJD_JogenHM As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblJD設置 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniJD_KagenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioHanniJD_KagenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHanniJD_KagenHM As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
End Class
