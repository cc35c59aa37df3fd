<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption杭式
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOption杭式))
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtSTD51 = New System.Windows.Forms.TextBox()
        Me.TxtSTD41 = New System.Windows.Forms.TextBox()
        Me.TxtSTD50 = New System.Windows.Forms.TextBox()
        Me.TxtSTD40 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtSTD31 = New System.Windows.Forms.TextBox()
        Me.TxtSTD30 = New System.Windows.Forms.TextBox()
        Me.TxtSTD21 = New System.Windows.Forms.TextBox()
        Me.TxtSTD11 = New System.Windows.Forms.TextBox()
        Me.TxtSTD20 = New System.Windows.Forms.TextBox()
        Me.TxtSTD10 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtSTD01 = New System.Windows.Forms.TextBox()
        Me.TxtSTD00 = New System.Windows.Forms.TextBox()
        Me.CheckSTD = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt490Y_0 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt570_0 = New System.Windows.Forms.TextBox()
        Me.txt490_0 = New System.Windows.Forms.TextBox()
        Me.txt400_0 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt570_1 = New System.Windows.Forms.TextBox()
        Me.txt490Y_1 = New System.Windows.Forms.TextBox()
        Me.txt490_1 = New System.Windows.Forms.TextBox()
        Me.txt400_1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.CausesValidation = False
        Me.ButtonCancel.Location = New System.Drawing.Point(674, 300)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(104, 30)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(562, 300)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(104, 30)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtSTD51)
        Me.GroupBox4.Controls.Add(Me.TxtSTD41)
        Me.GroupBox4.Controls.Add(Me.TxtSTD50)
        Me.GroupBox4.Controls.Add(Me.TxtSTD40)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.TxtSTD31)
        Me.GroupBox4.Controls.Add(Me.TxtSTD30)
        Me.GroupBox4.Controls.Add(Me.TxtSTD21)
        Me.GroupBox4.Controls.Add(Me.TxtSTD11)
        Me.GroupBox4.Controls.Add(Me.TxtSTD20)
        Me.GroupBox4.Controls.Add(Me.TxtSTD10)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TxtSTD01)
        Me.GroupBox4.Controls.Add(Me.TxtSTD00)
        Me.GroupBox4.Controls.Add(Me.CheckSTD)
        Me.GroupBox4.Location = New System.Drawing.Point(19, 165)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(759, 116)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "杭頭部安全率法：押込／引抜せん断の検討時のせん断抵抗断面L(mm)"
        '
        'TxtSTD51
        '
        Me.TxtSTD51.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD51.Location = New System.Drawing.Point(661, 78)
        Me.TxtSTD51.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD51.Name = "TxtSTD51"
        Me.TxtSTD51.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD51.TabIndex = 12
        '
        'TxtSTD41
        '
        Me.TxtSTD41.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD41.Location = New System.Drawing.Point(572, 78)
        Me.TxtSTD41.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD41.Name = "TxtSTD41"
        Me.TxtSTD41.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD41.TabIndex = 11
        '
        'TxtSTD50
        '
        Me.TxtSTD50.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD50.Location = New System.Drawing.Point(661, 46)
        Me.TxtSTD50.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD50.Name = "TxtSTD50"
        Me.TxtSTD50.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD50.TabIndex = 6
        '
        'TxtSTD40
        '
        Me.TxtSTD40.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD40.Location = New System.Drawing.Point(572, 46)
        Me.TxtSTD40.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD40.Name = "TxtSTD40"
        Me.TxtSTD40.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD40.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(670, 27)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 15)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "6列目"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(579, 27)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 15)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "5列目"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(493, 27)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 15)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "4列目"
        '
        'TxtSTD31
        '
        Me.TxtSTD31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD31.Location = New System.Drawing.Point(483, 78)
        Me.TxtSTD31.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD31.Name = "TxtSTD31"
        Me.TxtSTD31.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD31.TabIndex = 10
        '
        'TxtSTD30
        '
        Me.TxtSTD30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD30.Location = New System.Drawing.Point(483, 46)
        Me.TxtSTD30.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD30.Name = "TxtSTD30"
        Me.TxtSTD30.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD30.TabIndex = 4
        '
        'TxtSTD21
        '
        Me.TxtSTD21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD21.Location = New System.Drawing.Point(393, 78)
        Me.TxtSTD21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD21.Name = "TxtSTD21"
        Me.TxtSTD21.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD21.TabIndex = 9
        '
        'TxtSTD11
        '
        Me.TxtSTD11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD11.Location = New System.Drawing.Point(304, 78)
        Me.TxtSTD11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD11.Name = "TxtSTD11"
        Me.TxtSTD11.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD11.TabIndex = 8
        '
        'TxtSTD20
        '
        Me.TxtSTD20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD20.Location = New System.Drawing.Point(393, 46)
        Me.TxtSTD20.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD20.Name = "TxtSTD20"
        Me.TxtSTD20.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD20.TabIndex = 3
        '
        'TxtSTD10
        '
        Me.TxtSTD10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD10.Location = New System.Drawing.Point(304, 46)
        Me.TxtSTD10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD10.Name = "TxtSTD10"
        Me.TxtSTD10.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD10.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(403, 27)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 15)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "3列目"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(311, 27)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 15)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "2列目"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(226, 27)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 15)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "1列目"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 82)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(172, 15)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "引抜 τsvt = Pt /LthtのLt"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(18, 50)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 15)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "押込 τsv = P/LhのL"
        '
        'TxtSTD01
        '
        Me.TxtSTD01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD01.Location = New System.Drawing.Point(215, 78)
        Me.TxtSTD01.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD01.Name = "TxtSTD01"
        Me.TxtSTD01.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD01.TabIndex = 7
        '
        'TxtSTD00
        '
        Me.TxtSTD00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSTD00.Location = New System.Drawing.Point(215, 46)
        Me.TxtSTD00.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSTD00.Name = "TxtSTD00"
        Me.TxtSTD00.Size = New System.Drawing.Size(80, 22)
        Me.TxtSTD00.TabIndex = 1
        '
        'CheckSTD
        '
        Me.CheckSTD.AutoSize = True
        Me.CheckSTD.Location = New System.Drawing.Point(20, 22)
        Me.CheckSTD.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckSTD.Name = "CheckSTD"
        Me.CheckSTD.Size = New System.Drawing.Size(129, 19)
        Me.CheckSTD.TabIndex = 0
        Me.CheckSTD.Text = "Lを直接入力する"
        Me.CheckSTD.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt490Y_0)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt570_0)
        Me.GroupBox1.Controls.Add(Me.txt490_0)
        Me.GroupBox1.Controls.Add(Me.txt400_0)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(355, 142)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "許容応力度(N/mm2)"
        '
        'txt490Y_0
        '
        Me.txt490Y_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt490Y_0.Location = New System.Drawing.Point(254, 82)
        Me.txt490Y_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt490Y_0.Name = "txt490Y_0"
        Me.txt490Y_0.Size = New System.Drawing.Size(80, 22)
        Me.txt490Y_0.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 85)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 15)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "SM490Y相当"
        '
        'txt570_0
        '
        Me.txt570_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt570_0.Location = New System.Drawing.Point(254, 108)
        Me.txt570_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt570_0.Name = "txt570_0"
        Me.txt570_0.Size = New System.Drawing.Size(80, 22)
        Me.txt570_0.TabIndex = 3
        '
        'txt490_0
        '
        Me.txt490_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt490_0.Location = New System.Drawing.Point(254, 55)
        Me.txt490_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt490_0.Name = "txt490_0"
        Me.txt490_0.Size = New System.Drawing.Size(80, 22)
        Me.txt490_0.TabIndex = 1
        '
        'txt400_0
        '
        Me.txt400_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt400_0.Location = New System.Drawing.Point(254, 29)
        Me.txt400_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt400_0.Name = "txt400_0"
        Me.txt400_0.Size = New System.Drawing.Size(80, 22)
        Me.txt400_0.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 112)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 15)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "SM570相当"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 59)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 15)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "SKK490／SHK490M"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 33)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 15)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "SKK400／SHK400M"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txt570_1)
        Me.GroupBox2.Controls.Add(Me.txt490Y_1)
        Me.GroupBox2.Controls.Add(Me.txt490_1)
        Me.GroupBox2.Controls.Add(Me.txt400_1)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(404, 15)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(355, 142)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "降伏応力度(N/mm2)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 85)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 15)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "SM490Y相当"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 112)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 15)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "SM570相当"
        '
        'txt570_1
        '
        Me.txt570_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt570_1.Location = New System.Drawing.Point(254, 108)
        Me.txt570_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt570_1.Name = "txt570_1"
        Me.txt570_1.Size = New System.Drawing.Size(80, 22)
        Me.txt570_1.TabIndex = 3
        '
        'txt490Y_1
        '
        Me.txt490Y_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt490Y_1.Location = New System.Drawing.Point(254, 82)
        Me.txt490Y_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt490Y_1.Name = "txt490Y_1"
        Me.txt490Y_1.Size = New System.Drawing.Size(80, 22)
        Me.txt490Y_1.TabIndex = 2
        '
        'txt490_1
        '
        Me.txt490_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt490_1.Location = New System.Drawing.Point(254, 55)
        Me.txt490_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt490_1.Name = "txt490_1"
        Me.txt490_1.Size = New System.Drawing.Size(80, 22)
        Me.txt490_1.TabIndex = 1
        '
        'txt400_1
        '
        Me.txt400_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt400_1.Location = New System.Drawing.Point(254, 29)
        Me.txt400_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt400_1.Name = "txt400_1"
        Me.txt400_1.Size = New System.Drawing.Size(80, 22)
        Me.txt400_1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 59)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 15)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "SKK490／SHK490M"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 33)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 15)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "SKK400／SHK400M"
        '
        'frmOption杭式
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 346)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmOption杭式"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "杭基礎オプション"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSTD21 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD20 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD10 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtSTD01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD00 As System.Windows.Forms.TextBox
    Friend WithEvents CheckSTD As System.Windows.Forms.CheckBox
    Friend WithEvents TxtSTD51 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD41 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD50 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD40 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtSTD31 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD30 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt570_0 As System.Windows.Forms.TextBox
    Friend WithEvents txt490_0 As System.Windows.Forms.TextBox
    Friend WithEvents txt400_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt490_1 As System.Windows.Forms.TextBox
    Friend WithEvents txt400_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt490Y_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt570_1 As System.Windows.Forms.TextBox
    Friend WithEvents txt490Y_1 As System.Windows.Forms.TextBox

End Class
