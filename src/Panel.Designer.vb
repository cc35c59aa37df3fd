Partial Public Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label19)
        Me.Panel19.Location = New System.Drawing.Point(196, 95)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(34, 20)
        Me.Panel19.TabIndex = 308
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "判定"
        'Panel重支持力共荷重図
        Me.Panel重支持力共荷重図.Controls.Add(Me.Panel25)
        Me.Panel重支持力共荷重図.Controls.Add(Me.Panel28)
        Me.Panel重支持力共荷重図.Controls.Add(Me.Panel22)
        Me.Panel重支持力共荷重図.Controls.Add(Me.Panel21)
        Me.Panel重支持力共荷重図.Controls.Add(Me.Panel23)
        Me.Panel重支持力共荷重図.Controls.Add(Me.AeC_GRID4)
        Me.Panel重支持力共荷重図.Location = New System.Drawing.Point(3, 140)
        Me.Panel重支持力共荷重図.Name = "Panel重支持力共荷重図"
        Me.Panel重支持力共荷重図.Size = New System.Drawing.Size(225, 70)
        Me.Panel重支持力共荷重図.TabIndex = 2
        'Panel25
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label32)
        Me.Panel25.Location = New System.Drawing.Point(0, 8)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(214, 20)
        Me.Panel25.TabIndex = 314
        'Label32
        Me.Label32.Location = New System.Drawing.Point(0, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(213, 12)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "支　持　力"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Panel28
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label33)
        Me.Panel28.Location = New System.Drawing.Point(0, 27)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(61, 20)
        Me.Panel28.TabIndex = 313
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(41, 12)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "支持力"
        'Panel22
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Location = New System.Drawing.Point(60, 27)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(61, 20)
        Me.Panel22.TabIndex = 317
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 12)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "反力P1"
        'Panel21
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label21)
        Me.Panel21.Location = New System.Drawing.Point(120, 27)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(61, 20)
        Me.Panel21.TabIndex = 318
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "反力P2"
        'Panel23
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label23)
        Me.Panel23.Location = New System.Drawing.Point(180, 27)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(34, 20)
        Me.Panel23.TabIndex = 319
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "判定"
        'Panel20
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label20)
        Me.Panel20.Location = New System.Drawing.Point(63, 95)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(61, 20)
        Me.Panel20.TabIndex = 309
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 12)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "反力P2"
        'Panel27
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label30)
        Me.Panel27.Location = New System.Drawing.Point(123, 95)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(74, 20)
        Me.Panel27.TabIndex = 310
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "許容端趾圧"
        'LblPdTeigen
        Me.LblPdTeigen.AutoSize = True
        Me.LblPdTeigen.ForeColor = System.Drawing.Color.Red
        Me.LblPdTeigen.Location = New System.Drawing.Point(332, 372)
        Me.LblPdTeigen.Name = "LblPdTeigen"
        Me.LblPdTeigen.Size = New System.Drawing.Size(129, 12)
        Me.LblPdTeigen.TabIndex = 385
        Me.LblPdTeigen.Text = "←※受働土圧の低減あり"
        'Panel101
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Label67)
        Me.Panel101.Location = New System.Drawing.Point(27, 292)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(26, 58)
        Me.Panel101.TabIndex = 384
        'Label67
        Me.Label67.Location = New System.Drawing.Point(3, 15)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(18, 29)
        Me.Label67.TabIndex = 7
        Me.Label67.Text = "分布"
        'Panel57
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label66)
        Me.Panel57.Location = New System.Drawing.Point(27, 197)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(26, 96)
        Me.Panel57.TabIndex = 383
        'Label66
        Me.Label66.Location = New System.Drawing.Point(3, 35)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(18, 35)
        Me.Label66.TabIndex = 7
        Me.Label66.Text = "集中"
        'Panel103
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Label72)
        Me.Panel103.Location = New System.Drawing.Point(2, 197)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(26, 153)
        Me.Panel103.TabIndex = 382
        'Label72
        Me.Label72.Location = New System.Drawing.Point(3, 89)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(18, 40)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = "他外力"
        'Pnl他外力分布3
        Me.Pnl他外力分布3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力分布3.Controls.Add(Me.Lbl他外力分布3)
        Me.Pnl他外力分布3.Location = New System.Drawing.Point(52, 330)
        Me.Pnl他外力分布3.Name = "Pnl他外力分布3"
        Me.Pnl他外力分布3.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力分布3.TabIndex = 328
        'Lbl他外力分布3
        Me.Lbl他外力分布3.AutoSize = True
        Me.Lbl他外力分布3.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力分布3.Name = "Lbl他外力分布3"
        Me.Lbl他外力分布3.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力分布3.TabIndex = 25
        Me.Lbl他外力分布3.Text = "③"
        'Pnl他外力分布2
        Me.Pnl他外力分布2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力分布2.Controls.Add(Me.Lbl他外力分布2)
        Me.Pnl他外力分布2.Location = New System.Drawing.Point(52, 311)
        Me.Pnl他外力分布2.Name = "Pnl他外力分布2"
        Me.Pnl他外力分布2.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力分布2.TabIndex = 327
        'Lbl他外力分布2
        Me.Lbl他外力分布2.AutoSize = True
        Me.Lbl他外力分布2.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力分布2.Name = "Lbl他外力分布2"
        Me.Lbl他外力分布2.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力分布2.TabIndex = 25
        Me.Lbl他外力分布2.Text = "②"
        'Pnl他外力分布1
        Me.Pnl他外力分布1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力分布1.Controls.Add(Me.Lbl他外力分布1)
        Me.Pnl他外力分布1.Location = New System.Drawing.Point(52, 292)
        Me.Pnl他外力分布1.Name = "Pnl他外力分布1"
        Me.Pnl他外力分布1.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力分布1.TabIndex = 326
        'Lbl他外力分布1
        Me.Lbl他外力分布1.AutoSize = True
        Me.Lbl他外力分布1.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力分布1.Name = "Lbl他外力分布1"
        Me.Lbl他外力分布1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力分布1.TabIndex = 25
        Me.Lbl他外力分布1.Text = "①"
        'Pnl揚圧力
        Me.Pnl揚圧力.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl揚圧力.Controls.Add(Me.Label12)
        Me.Pnl揚圧力.Location = New System.Drawing.Point(2, 140)
        Me.Pnl揚圧力.Name = "Pnl揚圧力"
        Me.Pnl揚圧力.Size = New System.Drawing.Size(80, 20)
        Me.Pnl揚圧力.TabIndex = 325
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(2, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 12)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "揚圧力 Pu"
        'Pnl他外力集中5
        Me.Pnl他外力集中5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中5.Controls.Add(Me.Lbl他外力集中5)
        Me.Pnl他外力集中5.Location = New System.Drawing.Point(52, 273)
        Me.Pnl他外力集中5.Name = "Pnl他外力集中5"
        Me.Pnl他外力集中5.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中5.TabIndex = 324
        'Lbl他外力集中5
        Me.Lbl他外力集中5.AutoSize = True
        Me.Lbl他外力集中5.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中5.Name = "Lbl他外力集中5"
        Me.Lbl他外力集中5.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中5.TabIndex = 25
        Me.Lbl他外力集中5.Text = "⑤"
        'Pnl他外力集中4
        Me.Pnl他外力集中4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中4.Controls.Add(Me.Lbl他外力集中4)
        Me.Pnl他外力集中4.Location = New System.Drawing.Point(52, 254)
        Me.Pnl他外力集中4.Name = "Pnl他外力集中4"
        Me.Pnl他外力集中4.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中4.TabIndex = 323
        'Lbl他外力集中4
        Me.Lbl他外力集中4.AutoSize = True
        Me.Lbl他外力集中4.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中4.Name = "Lbl他外力集中4"
        Me.Lbl他外力集中4.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中4.TabIndex = 25
        Me.Lbl他外力集中4.Text = "④"
        'Pnl受働土圧
        Me.Pnl受働土圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl受働土圧.Controls.Add(Me.Lbl受働土圧)
        Me.Pnl受働土圧.Location = New System.Drawing.Point(2, 368)
        Me.Pnl受働土圧.Name = "Pnl受働土圧"
        Me.Pnl受働土圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl受働土圧.TabIndex = 320
        'Lbl受働土圧
        Me.Lbl受働土圧.AutoSize = True
        Me.Lbl受働土圧.Location = New System.Drawing.Point(3, 3)
        Me.Lbl受働土圧.Name = "Lbl受働土圧"
        Me.Lbl受働土圧.Size = New System.Drawing.Size(70, 12)
        Me.Lbl受働土圧.TabIndex = 328
        Me.Lbl受働土圧.Text = "受働土圧 Pp"
        'Pnl他外力集中3
        Me.Pnl他外力集中3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中3.Controls.Add(Me.Lbl他外力集中3)
        Me.Pnl他外力集中3.Location = New System.Drawing.Point(52, 235)
        Me.Pnl他外力集中3.Name = "Pnl他外力集中3"
        Me.Pnl他外力集中3.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中3.TabIndex = 322
        'Lbl他外力集中3
        Me.Lbl他外力集中3.AutoSize = True
        Me.Lbl他外力集中3.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中3.Name = "Lbl他外力集中3"
        Me.Lbl他外力集中3.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中3.TabIndex = 25
        Me.Lbl他外力集中3.Text = "③"
        'Pnl他外力集中2
        Me.Pnl他外力集中2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中2.Controls.Add(Me.Lbl他外力集中2)
        Me.Pnl他外力集中2.Location = New System.Drawing.Point(52, 216)
        Me.Pnl他外力集中2.Name = "Pnl他外力集中2"
        Me.Pnl他外力集中2.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中2.TabIndex = 321
        'Lbl他外力集中2
        Me.Lbl他外力集中2.AutoSize = True
        Me.Lbl他外力集中2.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中2.Name = "Lbl他外力集中2"
        Me.Lbl他外力集中2.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中2.TabIndex = 25
        Me.Lbl他外力集中2.Text = "②"
        'Panel7
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label68)
        Me.Panel7.Location = New System.Drawing.Point(81, 26)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(61, 20)
        Me.Panel7.TabIndex = 270
        'Label68
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(27, 3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(13, 12)
        Me.Label68.TabIndex = 3
        Me.Label68.Text = "V"
        'Panel11
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Location = New System.Drawing.Point(201, 7)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(121, 20)
        Me.Panel11.TabIndex = 281
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "モーメント(kN･m/m)"
        'Pnl自重
        Me.Pnl自重.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl自重.Controls.Add(Me.Lbl自重)
        Me.Pnl自重.Location = New System.Drawing.Point(2, 45)
        Me.Pnl自重.Name = "Pnl自重"
        Me.Pnl自重.Size = New System.Drawing.Size(80, 20)
        Me.Pnl自重.TabIndex = 254
        'Lbl自重
        Me.Lbl自重.AutoSize = True
        Me.Lbl自重.Location = New System.Drawing.Point(2, 3)
        Me.Lbl自重.Name = "Lbl自重"
        Me.Lbl自重.Size = New System.Drawing.Size(42, 12)
        Me.Lbl自重.TabIndex = 20
        Me.Lbl自重.Text = "自重 W"
        'Pnl浮力
        Me.Pnl浮力.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl浮力.Controls.Add(Me.Lbl浮力)
        Me.Pnl浮力.Location = New System.Drawing.Point(2, 64)
        Me.Pnl浮力.Name = "Pnl浮力"
        Me.Pnl浮力.Size = New System.Drawing.Size(80, 20)
        Me.Pnl浮力.TabIndex = 256
        'Lbl浮力
        Me.Lbl浮力.AutoSize = True
        Me.Lbl浮力.Location = New System.Drawing.Point(2, 3)
        Me.Lbl浮力.Name = "Lbl浮力"
        Me.Lbl浮力.Size = New System.Drawing.Size(48, 12)
        Me.Lbl浮力.TabIndex = 21
        Me.Lbl浮力.Text = "浮力 W’"
        'Pnl慣性力
        Me.Pnl慣性力.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl慣性力.Controls.Add(Me.Lbl慣性力)
        Me.Pnl慣性力.Location = New System.Drawing.Point(2, 83)
        Me.Pnl慣性力.Name = "Pnl慣性力"
        Me.Pnl慣性力.Size = New System.Drawing.Size(80, 20)
        Me.Pnl慣性力.TabIndex = 257
        'Lbl慣性力
        Me.Lbl慣性力.AutoSize = True
        Me.Lbl慣性力.Location = New System.Drawing.Point(2, 3)
        Me.Lbl慣性力.Name = "Lbl慣性力"
        Me.Lbl慣性力.Size = New System.Drawing.Size(59, 12)
        Me.Lbl慣性力.TabIndex = 22
        Me.Lbl慣性力.Text = "慣性力 Hk"
        'Pnl波圧
        Me.Pnl波圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl波圧.Controls.Add(Me.Lbl波圧)
        Me.Pnl波圧.Location = New System.Drawing.Point(2, 121)
        Me.Pnl波圧.Name = "Pnl波圧"
        Me.Pnl波圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl波圧.TabIndex = 255
        'Lbl波圧
        Me.Lbl波圧.AutoSize = True
        Me.Lbl波圧.Location = New System.Drawing.Point(2, 3)
        Me.Lbl波圧.Name = "Lbl波圧"
        Me.Lbl波圧.Size = New System.Drawing.Size(41, 12)
        Me.Lbl波圧.TabIndex = 25
        Me.Lbl波圧.Text = "波圧 H"
        'Pnl主働土圧
        Me.Pnl主働土圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl主働土圧.Controls.Add(Me.Lbl主働土圧)
        Me.Pnl主働土圧.Location = New System.Drawing.Point(2, 102)
        Me.Pnl主働土圧.Name = "Pnl主働土圧"
        Me.Pnl主働土圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl主働土圧.TabIndex = 258
        'Lbl主働土圧
        Me.Lbl主働土圧.AutoSize = True
        Me.Lbl主働土圧.Location = New System.Drawing.Point(2, 3)
        Me.Lbl主働土圧.Name = "Lbl主働土圧"
        Me.Lbl主働土圧.Size = New System.Drawing.Size(70, 12)
        Me.Lbl主働土圧.TabIndex = 23
        Me.Lbl主働土圧.Text = "主働土圧 Pa"
        'Pnl静水圧
        Me.Pnl静水圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl静水圧.Controls.Add(Me.Lbl静水圧)
        Me.Pnl静水圧.Location = New System.Drawing.Point(2, 159)
        Me.Pnl静水圧.Name = "Pnl静水圧"
        Me.Pnl静水圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl静水圧.TabIndex = 260
        'Lbl静水圧
        Me.Lbl静水圧.AutoSize = True
        Me.Lbl静水圧.Location = New System.Drawing.Point(2, 3)
        Me.Lbl静水圧.Name = "Lbl静水圧"
        Me.Lbl静水圧.Size = New System.Drawing.Size(60, 12)
        Me.Lbl静水圧.TabIndex = 26
        Me.Lbl静水圧.Text = "静水圧 Pw"
        'Pnl他外力集中1
        Me.Pnl他外力集中1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl他外力集中1.Controls.Add(Me.Lbl他外力集中1)
        Me.Pnl他外力集中1.Location = New System.Drawing.Point(52, 197)
        Me.Pnl他外力集中1.Name = "Pnl他外力集中1"
        Me.Pnl他外力集中1.Size = New System.Drawing.Size(30, 20)
        Me.Pnl他外力集中1.TabIndex = 261
        'Lbl他外力集中1
        Me.Lbl他外力集中1.AutoSize = True
        Me.Lbl他外力集中1.Location = New System.Drawing.Point(5, 3)
        Me.Lbl他外力集中1.Name = "Lbl他外力集中1"
        Me.Lbl他外力集中1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl他外力集中1.TabIndex = 25
        Me.Lbl他外力集中1.Text = "①"
        'Pnl動水圧
        Me.Pnl動水圧.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl動水圧.Controls.Add(Me.Lbl動水圧)
        Me.Pnl動水圧.Location = New System.Drawing.Point(2, 178)
        Me.Pnl動水圧.Name = "Pnl動水圧"
        Me.Pnl動水圧.Size = New System.Drawing.Size(80, 20)
        Me.Pnl動水圧.TabIndex = 262
        'Lbl動水圧
        Me.Lbl動水圧.AutoSize = True
        Me.Lbl動水圧.Location = New System.Drawing.Point(2, 3)
        Me.Lbl動水圧.Name = "Lbl動水圧"
        Me.Lbl動水圧.Size = New System.Drawing.Size(66, 12)
        Me.Lbl動水圧.TabIndex = 24
        Me.Lbl動水圧.Text = "動水圧 Pdw"
        'Pnl計
        Me.Pnl計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl計.Controls.Add(Me.Lbl計)
        Me.Pnl計.Location = New System.Drawing.Point(2, 349)
        Me.Pnl計.Name = "Pnl計"
        Me.Pnl計.Size = New System.Drawing.Size(80, 20)
        Me.Pnl計.TabIndex = 273
        'Lbl計
        Me.Lbl計.AutoSize = True
        Me.Lbl計.Location = New System.Drawing.Point(3, 3)
        Me.Lbl計.Name = "Lbl計"
        Me.Lbl計.Size = New System.Drawing.Size(17, 12)
        Me.Lbl計.TabIndex = 25
        Me.Lbl計.Text = "計"
        'Panel4
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Lbl特性値)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(2, 7)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(80, 39)
        Me.Panel4.TabIndex = 274
        'Lbl特性値
        Me.Lbl特性値.AutoSize = True
        Me.Lbl特性値.Location = New System.Drawing.Point(13, 22)
        Me.Lbl特性値.Name = "Lbl特性値"
        Me.Lbl特性値.Size = New System.Drawing.Size(49, 12)
        Me.Lbl特性値.TabIndex = 26
        Me.Lbl特性値.Text = "(特性値)"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 12)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "項　目"
        'Panel5
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Location = New System.Drawing.Point(141, 26)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(61, 20)
        Me.Panel5.TabIndex = 275
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "H"
        'Panel6
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Location = New System.Drawing.Point(201, 26)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(61, 20)
        Me.Panel6.TabIndex = 276
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "MV"
        'Panel8
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Location = New System.Drawing.Point(261, 26)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(61, 20)
        Me.Panel8.TabIndex = 277
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "MH"
        'Panel10
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Location = New System.Drawing.Point(81, 7)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(121, 20)
        Me.Panel10.TabIndex = 280
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(27, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "荷重(kN/m)"
        'PicKekka
        Me.PicKekka.BackColor = System.Drawing.Color.Black
        Me.PicKekka.Location = New System.Drawing.Point(0, 0)
        Me.PicKekka.Name = "PicKekka"
        Me.PicKekka.Size = New System.Drawing.Size(815, 291)
        Me.PicKekka.TabIndex = 0
        Me.PicKekka.TabStop = False
        'AecGRID_Bishop
        Me.AecGRID_Bishop.AEC_Cell_Col_Flg = True
        Me.AecGRID_Bishop.AEC_Cell_EditFlg = True
        Me.AecGRID_Bishop.AEC_Cell_MAX_Value = CType(0, Long)
        Me.AecGRID_Bishop.AEC_Cell_MIN_Value = CType(0, Long)
        Me.AecGRID_Bishop.AEC_Cell_TxtEditFlg = True
        Me.AecGRID_Bishop.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AecGRID_Bishop.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AecGRID_Bishop.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AecGRID_Bishop.AEC_CellPst_ReadOnlyFlg = False
        Me.AecGRID_Bishop.AEC_EnterFlg = False
        Me.AecGRID_Bishop.AEC_GridName = ""
        Me.AecGRID_Bishop.AEC_Gyo_CFlg = False
        Me.AecGRID_Bishop.AEC_Gyo_Nmax = 0
        Me.AecGRID_Bishop.AEC_HelpMsgCtl = Nothing
        Me.AecGRID_Bishop.AEC_HelpMsgFlag = False
        Me.AecGRID_Bishop.Aec_Img_Click_Flg = True
        Me.AecGRID_Bishop.AEC_Img_Enb_Change = 0
        Me.AecGRID_Bishop.AEC_KeyCmdDelFlg = False
        Me.AecGRID_Bishop.AEC_LeaveEv_Flg = 0
        Me.AecGRID_Bishop.AEC_LineMenuFlag = False
        Me.AecGRID_Bishop.AEC_LineNoFlag = False
        Me.AecGRID_Bishop.AEC_ReadOnly_Flg = False
        Me.AecGRID_Bishop.AEC_RowCount = 0
        Me.AecGRID_Bishop.AEC_SelectCellColor_Flg = False
        Me.AecGRID_Bishop.AEC_Txt_Enb_Change = 0
        Me.AecGRID_Bishop.AllowUserToAddRows = False
        Me.AecGRID_Bishop.AllowUserToDeleteRows = False
        Me.AecGRID_Bishop.AllowUserToResizeColumns = False
        Me.AecGRID_Bishop.AllowUserToResizeRows = False
        Me.AecGRID_Bishop.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AecGRID_Bishop.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AecGRID_Bishop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AecGRID_Bishop.DefaultCellStyle = DataGridViewCellStyle2
        Me.AecGRID_Bishop.Enabled = False
        Me.AecGRID_Bishop.Location = New System.Drawing.Point(20, 39)
        Me.AecGRID_Bishop.Name = "AecGRID_Bishop"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AecGRID_Bishop.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AecGRID_Bishop.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AecGRID_Bishop.RowTemplate.Height = 18
        Me.AecGRID_Bishop.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AecGRID_Bishop.ShowCellToolTips = False
        Me.AecGRID_Bishop.Size = New System.Drawing.Size(313, 191)
        Me.AecGRID_Bishop.TabIndex = 454
        'AeC_GRID重全1
        Me.AeC_GRID重全1.AEC_Cell_Col_Flg = True
        Me.AeC_GRID重全1.AEC_Cell_EditFlg = True
        Me.AeC_GRID重全1.AEC_Cell_MAX_Value = CType(0, Long)
        Me.AeC_GRID重全1.AEC_Cell_MIN_Value = CType(0, Long)
        Me.AeC_GRID重全1.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID重全1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID重全1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID重全1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID重全1.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID重全1.AEC_EnterFlg = False
        Me.AeC_GRID重全1.AEC_GridName = ""
        Me.AeC_GRID重全1.AEC_Gyo_CFlg = False
        Me.AeC_GRID重全1.AEC_Gyo_Nmax = 0
        Me.AeC_GRID重全1.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID重全1.AEC_HelpMsgFlag = False
        Me.AeC_GRID重全1.Aec_Img_Click_Flg = True
        Me.AeC_GRID重全1.AEC_Img_Enb_Change = 0
        Me.AeC_GRID重全1.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID重全1.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID重全1.AEC_LineMenuFlag = False
        Me.AeC_GRID重全1.AEC_LineNoFlag = False
        Me.AeC_GRID重全1.AEC_ReadOnly_Flg = False
        Me.AeC_GRID重全1.AEC_RowCount = 0
        Me.AeC_GRID重全1.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID重全1.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID重全1.AllowUserToAddRows = False
        Me.AeC_GRID重全1.AllowUserToDeleteRows = False
        Me.AeC_GRID重全1.AllowUserToResizeColumns = False
        Me.AeC_GRID重全1.AllowUserToResizeRows = False
        Me.AeC_GRID重全1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID重全1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.AeC_GRID重全1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID重全1.DefaultCellStyle = DataGridViewCellStyle5
        Me.AeC_GRID重全1.Enabled = False
        Me.AeC_GRID重全1.Location = New System.Drawing.Point(65, 49)
        Me.AeC_GRID重全1.Name = "AeC_GRID重全1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID重全1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.AeC_GRID重全1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID重全1.RowTemplate.Height = 18
        Me.AeC_GRID重全1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID重全1.ShowCellToolTips = False
        Me.AeC_GRID重全1.Size = New System.Drawing.Size(677, 191)
        Me.AeC_GRID重全1.TabIndex = 361
        'AeC_GRID重全2
        Me.AeC_GRID重全2.AEC_Cell_Col_Flg = True
        Me.AeC_GRID重全2.AEC_Cell_EditFlg = True
        Me.AeC_GRID重全2.AEC_Cell_MAX_Value = CType(0, Long)
        Me.AeC_GRID重全2.AEC_Cell_MIN_Value = CType(0, Long)
        Me.AeC_GRID重全2.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID重全2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID重全2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID重全2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID重全2.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID重全2.AEC_EnterFlg = False
        Me.AeC_GRID重全2.AEC_GridName = ""
        Me.AeC_GRID重全2.AEC_Gyo_CFlg = False
        Me.AeC_GRID重全2.AEC_Gyo_Nmax = 0
        Me.AeC_GRID重全2.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID重全2.AEC_HelpMsgFlag = False
        Me.AeC_GRID重全2.Aec_Img_Click_Flg = True
        Me.AeC_GRID重全2.AEC_Img_Enb_Change = 0
        Me.AeC_GRID重全2.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID重全2.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID重全2.AEC_LineMenuFlag = False
        Me.AeC_GRID重全2.AEC_LineNoFlag = False
        Me.AeC_GRID重全2.AEC_ReadOnly_Flg = False
        Me.AeC_GRID重全2.AEC_RowCount = 0
        Me.AeC_GRID重全2.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID重全2.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID重全2.AllowUserToAddRows = False
        Me.AeC_GRID重全2.AllowUserToDeleteRows = False
        Me.AeC_GRID重全2.AllowUserToResizeColumns = False
        Me.AeC_GRID重全2.AllowUserToResizeRows = False
        Me.AeC_GRID重全2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID重全2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.AeC_GRID重全2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID重全2.DefaultCellStyle = DataGridViewCellStyle8
        Me.AeC_GRID重全2.Enabled = False
        Me.AeC_GRID重全2.Location = New System.Drawing.Point(51, 45)
        Me.AeC_GRID重全2.Name = "AeC_GRID重全2"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID重全2.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.AeC_GRID重全2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID重全2.RowTemplate.Height = 18
        Me.AeC_GRID重全2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID重全2.ShowCellToolTips = False
        Me.AeC_GRID重全2.Size = New System.Drawing.Size(345, 191)
        Me.AeC_GRID重全2.TabIndex = 382
        'AeC_GRID負の周面摩擦結果
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_MAX_Value = CType(0, Long)
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_MIN_Value = CType(0, Long)
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID負の周面摩擦結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID負の周面摩擦結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID負の周面摩擦結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID負の周面摩擦結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_EnterFlg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_GridName = ""
        Me.AeC_GRID負の周面摩擦結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID負の周面摩擦結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID負の周面摩擦結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID負の周面摩擦結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_LineMenuFlag = False
        Me.AeC_GRID負の周面摩擦結果.AEC_LineNoFlag = False
        Me.AeC_GRID負の周面摩擦結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_RowCount = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID負の周面摩擦結果.AllowUserToAddRows = False
        Me.AeC_GRID負の周面摩擦結果.AllowUserToDeleteRows = False
        Me.AeC_GRID負の周面摩擦結果.AllowUserToResizeColumns = False
        Me.AeC_GRID負の周面摩擦結果.AllowUserToResizeRows = False
        Me.AeC_GRID負の周面摩擦結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID負の周面摩擦結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.AeC_GRID負の周面摩擦結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID負の周面摩擦結果.DefaultCellStyle = DataGridViewCellStyle11
        Me.AeC_GRID負の周面摩擦結果.Enabled = False
        Me.AeC_GRID負の周面摩擦結果.Location = New System.Drawing.Point(233, 59)
        Me.AeC_GRID負の周面摩擦結果.Name = "AeC_GRID負の周面摩擦結果"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID負の周面摩擦結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.AeC_GRID負の周面摩擦結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID負の周面摩擦結果.RowTemplate.Height = 18
        Me.AeC_GRID負の周面摩擦結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID負の周面摩擦結果.ShowCellToolTips = False
        Me.AeC_GRID負の周面摩擦結果.Size = New System.Drawing.Size(185, 230)
        Me.AeC_GRID負の周面摩擦結果.TabIndex = 573
        'AeC_GRID結果一覧杭基礎
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_Col_Flg = True
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_EditFlg = True
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_MAX_Value = CType(0, Long)
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_MIN_Value = CType(0, Long)
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID結果一覧杭基礎.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID結果一覧杭基礎.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID結果一覧杭基礎.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID結果一覧杭基礎.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_EnterFlg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_GridName = ""
        Me.AeC_GRID結果一覧杭基礎.AEC_Gyo_CFlg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_Gyo_Nmax = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID結果一覧杭基礎.AEC_HelpMsgFlag = False
        Me.AeC_GRID結果一覧杭基礎.Aec_Img_Click_Flg = True
        Me.AeC_GRID結果一覧杭基礎.AEC_Img_Enb_Change = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_LineMenuFlag = False
        Me.AeC_GRID結果一覧杭基礎.AEC_LineNoFlag = False
        Me.AeC_GRID結果一覧杭基礎.AEC_ReadOnly_Flg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_RowCount = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID結果一覧杭基礎.AllowUserToAddRows = False
        Me.AeC_GRID結果一覧杭基礎.AllowUserToDeleteRows = False
        Me.AeC_GRID結果一覧杭基礎.AllowUserToResizeColumns = False
        Me.AeC_GRID結果一覧杭基礎.AllowUserToResizeRows = False
        Me.AeC_GRID結果一覧杭基礎.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID結果一覧杭基礎.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.AeC_GRID結果一覧杭基礎.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID結果一覧杭基礎.DefaultCellStyle = DataGridViewCellStyle14
        Me.AeC_GRID結果一覧杭基礎.Enabled = False
        Me.AeC_GRID結果一覧杭基礎.Location = New System.Drawing.Point(51, 45)
        Me.AeC_GRID結果一覧杭基礎.Name = "AeC_GRID結果一覧杭基礎"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID結果一覧杭基礎.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.AeC_GRID結果一覧杭基礎.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID結果一覧杭基礎.RowTemplate.Height = 18
        Me.AeC_GRID結果一覧杭基礎.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID結果一覧杭基礎.ShowCellToolTips = False
        Me.AeC_GRID結果一覧杭基礎.Size = New System.Drawing.Size(489, 191)
        Me.AeC_GRID結果一覧杭基礎.TabIndex = 382
        'AeC_GRIDMmax1_2結果
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_EditFlg = True
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_MAX_Value = CType(0, Long)
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_MIN_Value = CType(0, Long)
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRIDMmax1_2結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRIDMmax1_2結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRIDMmax1_2結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRIDMmax1_2結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRIDMmax1_2結果.AEC_EnterFlg = False
        Me.AeC_GRIDMmax1_2結果.AEC_GridName = ""
        Me.AeC_GRIDMmax1_2結果.AEC_Gyo_CFlg = False
        Me.AeC_GRIDMmax1_2結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRIDMmax1_2結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRIDMmax1_2結果.AEC_HelpMsgFlag = False
        Me.AeC_GRIDMmax1_2結果.Aec_Img_Click_Flg = True
        Me.AeC_GRIDMmax1_2結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRIDMmax1_2結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRIDMmax1_2結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRIDMmax1_2結果.AEC_LineMenuFlag = False
        Me.AeC_GRIDMmax1_2結果.AEC_LineNoFlag = False
        Me.AeC_GRIDMmax1_2結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRIDMmax1_2結果.AEC_RowCount = 0
        Me.AeC_GRIDMmax1_2結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRIDMmax1_2結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRIDMmax1_2結果.AllowUserToAddRows = False
        Me.AeC_GRIDMmax1_2結果.AllowUserToDeleteRows = False
        Me.AeC_GRIDMmax1_2結果.AllowUserToResizeColumns = False
        Me.AeC_GRIDMmax1_2結果.AllowUserToResizeRows = False
        Me.AeC_GRIDMmax1_2結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRIDMmax1_2結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.AeC_GRIDMmax1_2結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRIDMmax1_2結果.DefaultCellStyle = DataGridViewCellStyle17
        Me.AeC_GRIDMmax1_2結果.Enabled = False
        Me.AeC_GRIDMmax1_2結果.Location = New System.Drawing.Point(3, 51)
        Me.AeC_GRIDMmax1_2結果.Name = "AeC_GRIDMmax1_2結果"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRIDMmax1_2結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.AeC_GRIDMmax1_2結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRIDMmax1_2結果.RowTemplate.Height = 18
        Me.AeC_GRIDMmax1_2結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRIDMmax1_2結果.ShowCellToolTips = False
        Me.AeC_GRIDMmax1_2結果.Size = New System.Drawing.Size(314, 120)
        Me.AeC_GRIDMmax1_2結果.TabIndex = 528
        'AeC_GRID根入れ結果
        Me.AeC_GRID根入れ結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID根入れ結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID根入れ結果.AEC_Cell_MAX_Value = CType(0, Long)
        Me.AeC_GRID根入れ結果.AEC_Cell_MIN_Value = CType(0, Long)
        Me.AeC_GRID根入れ結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID根入れ結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID根入れ結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID根入れ結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID根入れ結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID根入れ結果.AEC_EnterFlg = False
        Me.AeC_GRID根入れ結果.AEC_GridName = ""
        Me.AeC_GRID根入れ結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID根入れ結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID根入れ結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID根入れ結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID根入れ結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID根入れ結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID根入れ結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID根入れ結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID根入れ結果.AEC_LineMenuFlag = False
        Me.AeC_GRID根入れ結果.AEC_LineNoFlag = False
        Me.AeC_GRID根入れ結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID根入れ結果.AEC_RowCount = 0
        Me.AeC_GRID根入れ結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID根入れ結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID根入れ結果.AllowUserToAddRows = False
        Me.AeC_GRID根入れ結果.AllowUserToDeleteRows = False
        Me.AeC_GRID根入れ結果.AllowUserToResizeColumns = False
        Me.AeC_GRID根入れ結果.AllowUserToResizeRows = False
        Me.AeC_GRID根入れ結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID根入れ結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.AeC_GRID根入れ結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID根入れ結果.DefaultCellStyle = DataGridViewCellStyle20
        Me.AeC_GRID根入れ結果.Enabled = False
        Me.AeC_GRID根入れ結果.Location = New System.Drawing.Point(352, 43)
        Me.AeC_GRID根入れ結果.Name = "AeC_GRID根入れ結果"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID根入れ結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.AeC_GRID根入れ結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID根入れ結果.RowTemplate.Height = 18
        Me.AeC_GRID根入れ結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID根入れ結果.ShowCellToolTips = False
        Me.AeC_GRID根入れ結果.Size = New System.Drawing.Size(347, 240)
        Me.AeC_GRID根入れ結果.TabIndex = 554
        'AeC_GRID応力度結果
        Me.AeC_GRID応力度結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID応力度結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID応力度結果.AEC_Cell_MAX_Value = CType(0, Long)
        Me.AeC_GRID応力度結果.AEC_Cell_MIN_Value = CType(0, Long)
        Me.AeC_GRID応力度結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID応力度結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID応力度結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID応力度結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID応力度結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID応力度結果.AEC_EnterFlg = False
        Me.AeC_GRID応力度結果.AEC_GridName = ""
        Me.AeC_GRID応力度結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID応力度結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID応力度結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID応力度結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID応力度結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID応力度結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID応力度結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID応力度結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID応力度結果.AEC_LineMenuFlag = False
        Me.AeC_GRID応力度結果.AEC_LineNoFlag = False
        Me.AeC_GRID応力度結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID応力度結果.AEC_RowCount = 0
        Me.AeC_GRID応力度結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID応力度結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID応力度結果.AllowUserToAddRows = False
        Me.AeC_GRID応力度結果.AllowUserToDeleteRows = False
        Me.AeC_GRID応力度結果.AllowUserToResizeColumns = False
        Me.AeC_GRID応力度結果.AllowUserToResizeRows = False
        Me.AeC_GRID応力度結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID応力度結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.AeC_GRID応力度結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID応力度結果.DefaultCellStyle = DataGridViewCellStyle23
        Me.AeC_GRID応力度結果.Enabled = False
        Me.AeC_GRID応力度結果.Location = New System.Drawing.Point(7, 43)
        Me.AeC_GRID応力度結果.Name = "AeC_GRID応力度結果"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID応力度結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.AeC_GRID応力度結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID応力度結果.RowTemplate.Height = 18
        Me.AeC_GRID応力度結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID応力度結果.ShowCellToolTips = False
        Me.AeC_GRID応力度結果.Size = New System.Drawing.Size(332, 191)
        Me.AeC_GRID応力度結果.TabIndex = 553
        'AeC_GRID杭基礎支持力結果
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_MAX_Value = CType(0, Long)
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_MIN_Value = CType(0, Long)
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID杭基礎支持力結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID杭基礎支持力結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID杭基礎支持力結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black

    End Sub

End Class
