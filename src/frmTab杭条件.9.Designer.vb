Partial Class frmTab杭条件
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label359.TabIndex = 3
        Me.Label359.Text = "外径(入力値)"
        Me.PnlH鋼寸法T.Controls.Add(Me.Label351)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label305)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label340)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label341)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label342)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label343)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label344)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label345)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label349)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label350)
        Me.PnlH鋼寸法T.Location = New System.Drawing.Point(8, 261)
        Me.PnlH鋼寸法T.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlH鋼寸法T.Name = "PnlH鋼寸法T"
        Me.PnlH鋼寸法T.Size = New System.Drawing.Size(208, 120)
        Me.PnlH鋼寸法T.TabIndex = 2
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(81, 101)
        Me.Label351.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(115, 15)
        Me.Label351.TabIndex = 28
        Me.Label351.Text = "※裏に鋼管杭あり"
        Me.Label351.Visible = False
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(8, 101)
        Me.Label305.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(67, 15)
        Me.Label305.TabIndex = 25
        Me.Label305.Text = "設置方向"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(163, 76)
        Me.Label340.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(39, 15)
        Me.Label340.TabIndex = 23
        Me.Label340.Text = "(mm)"
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(8, 76)
        Me.Label341.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(65, 15)
        Me.Label341.TabIndex = 22
        Me.Label341.Text = "フランジ幅"
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(163, 52)
        Me.Label342.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(39, 15)
        Me.Label342.TabIndex = 21
        Me.Label342.Text = "(mm)"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(8, 52)
        Me.Label343.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(53, 15)
        Me.Label343.TabIndex = 20
        Me.Label343.Text = "ウェブ幅"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(163, 29)
        Me.Label344.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(39, 15)
        Me.Label344.TabIndex = 19
        Me.Label344.Text = "(mm)"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(8, 29)
        Me.Label345.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(22, 15)
        Me.Label345.TabIndex = 18
        Me.Label345.Text = "幅"
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(163, 6)
        Me.Label349.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(39, 15)
        Me.Label349.TabIndex = 16
        Me.Label349.Text = "(mm)"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(8, 6)
        Me.Label350.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(32, 15)
        Me.Label350.TabIndex = 15
        Me.Label350.Text = "高さ"
        '
        'Pic杭寸法
        '
        Me.Pic杭寸法.BackColor = System.Drawing.Color.Black
        Me.Pic杭寸法.Location = New System.Drawing.Point(12, 12)
        Me.Pic杭寸法.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic杭寸法.Name = "Pic杭寸法"
        Me.Pic杭寸法.Size = New System.Drawing.Size(245, 275)
        Me.Pic杭寸法.TabIndex = 0
        Me.Pic杭寸法.TabStop = False
        '
        'TabPage腐食
        '
        Me.TabPage腐食.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage腐食.Controls.Add(Me.Panel腐食)
        Me.TabPage腐食.Controls.Add(Me.Group腐食範囲)
        Me.TabPage腐食.Location = New System.Drawing.Point(4, 25)
        Me.TabPage腐食.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage腐食.Name = "TabPage腐食"
        Me.TabPage腐食.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage腐食.Size = New System.Drawing.Size(1740, 980)
        Me.TabPage腐食.TabIndex = 1
        Me.TabPage腐食.Text = "腐食"
        '
        'Panel腐食
        '
        Me.Panel腐食.Controls.Add(Me.Panel162)
        Me.Panel腐食.Controls.Add(Me.Pnl_gm0404)
        Me.Panel腐食.Location = New System.Drawing.Point(8, 7)
        Me.Panel腐食.Name = "Panel腐食"
        Me.Panel腐食.Size = New System.Drawing.Size(706, 138)
        Me.Panel腐食.TabIndex = 3
        '
        'Panel162
        '
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.Label620)
        Me.Panel162.Controls.Add(Me.Label616)
        Me.Panel162.Location = New System.Drawing.Point(12, 12)
        Me.Panel162.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(189, 38)
        Me.Panel162.TabIndex = 2
        '
        'Label620
        '
        Me.Label620.AutoSize = True
        Me.Label620.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label620.Location = New System.Drawing.Point(110, 10)
        Me.Label620.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label620.Name = "Label620"
        Me.Label620.Size = New System.Drawing.Size(71, 15)
        Me.Label620.TabIndex = 1
        Me.Label620.Text = "Label620"
        '
        'Label616
        '
        Me.Label616.AutoSize = True
        Me.Label616.Location = New System.Drawing.Point(16, 10)
        Me.Label616.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label616.Name = "Label616"
        Me.Label616.Size = New System.Drawing.Size(52, 15)
        Me.Label616.TabIndex = 0
        Me.Label616.Text = "設置高"
        '
        'Pnl_gm0404
        '
        Me.Pnl_gm0404.Controls.Add(Me.Label430)
        Me.Pnl_gm0404.Controls.Add(Me.Label607)
        Me.Pnl_gm0404.Controls.Add(Me.txtTaiyoNen)
        Me.Pnl_gm0404.Controls.Add(Me.Label609)
        Me.Pnl_gm0404.Controls.Add(Me.txtDenboRitu)
        Me.Pnl_gm0404.Controls.Add(Me.Label608)
        Me.Pnl_gm0404.Controls.Add(Me.txtDenboNen)
        Me.Pnl_gm0404.Location = New System.Drawing.Point(209, 12)
        Me.Pnl_gm0404.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0404.Name = "Pnl_gm0404"
        Me.Pnl_gm0404.Size = New System.Drawing.Size(482, 112)
        Me.Pnl_gm0404.TabIndex = 0
        '
        'Label430
        '
        Me.Label430.AutoSize = True
        Me.Label430.ForeColor = System.Drawing.Color.Blue
        Me.Label430.Location = New System.Drawing.Point(16, 86)
        Me.Label430.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(454, 15)
        Me.Label430.TabIndex = 67
        Me.Label430.Text = "※電気防食しない場合は、腐食範囲グリッドの電気防食を「しない」にします"
        '
        'Label607
        '
        Me.Label607.AutoSize = True
        Me.Label607.Location = New System.Drawing.Point(16, 9)
        Me.Label607.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(193, 15)
        Me.Label607.TabIndex = 66
        Me.Label607.Text = "耐用年数                   （年）"
        '
        'txtTaiyoNen
        '
        Me.txtTaiyoNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaiyoNen.Location = New System.Drawing.Point(228, 4)
        Me.txtTaiyoNen.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTaiyoNen.Name = "txtTaiyoNen"
        Me.txtTaiyoNen.Size = New System.Drawing.Size(80, 22)
        Me.txtTaiyoNen.TabIndex = 0
        Me.txtTaiyoNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label609
        '
        Me.Label609.AutoSize = True
        Me.Label609.Location = New System.Drawing.Point(16, 60)
        Me.Label609.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(82, 15)
        Me.Label609.TabIndex = 62
        Me.Label609.Text = "電気防食率"
        '
        'txtDenboRitu
        '
        Me.txtDenboRitu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDenboRitu.Location = New System.Drawing.Point(228, 56)
        Me.txtDenboRitu.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDenboRitu.Name = "txtDenboRitu"
        Me.txtDenboRitu.Size = New System.Drawing.Size(80, 22)
        Me.txtDenboRitu.TabIndex = 2
        Me.txtDenboRitu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label608
        '
        Me.Label608.AutoSize = True
        Me.Label608.Location = New System.Drawing.Point(16, 34)
        Me.Label608.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(193, 15)
        Me.Label608.TabIndex = 64
        Me.Label608.Text = "電気防食有効年数       （年）"
        '
        'txtDenboNen
        '
        Me.txtDenboNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDenboNen.Location = New System.Drawing.Point(228, 30)
        Me.txtDenboNen.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDenboNen.Name = "txtDenboNen"
        Me.txtDenboNen.Size = New System.Drawing.Size(80, 22)
        Me.txtDenboNen.TabIndex = 1
        Me.txtDenboNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Group腐食範囲
        '
        Me.Group腐食範囲.Controls.Add(Me.Pnl腐食6)
        Me.Group腐食範囲.Controls.Add(Me.Pnl腐食5)
        Me.Group腐食範囲.Controls.Add(Me.Pnl腐食4)
        Me.Group腐食範囲.Controls.Add(Me.Pnl腐食3)
        Me.Group腐食範囲.Controls.Add(Me.Pnl腐食2)
        Me.Group腐食範囲.Controls.Add(Me.Pnl腐食範囲1)
        Me.Group腐食範囲.Location = New System.Drawing.Point(12, 147)
        Me.Group腐食範囲.Margin = New System.Windows.Forms.Padding(4)
        Me.Group腐食範囲.Name = "Group腐食範囲"
        Me.Group腐食範囲.Padding = New System.Windows.Forms.Padding(4)
        Me.Group腐食範囲.Size = New System.Drawing.Size(1027, 419)
        Me.Group腐食範囲.TabIndex = 1
        Me.Group腐食範囲.TabStop = False
        Me.Group腐食範囲.Text = "腐食範囲"
        '
        'Pnl腐食6
        '
        Me.Pnl腐食6.Controls.Add(Me.AeC_GRID腐食6)
        Me.Pnl腐食6.Controls.Add(Me.Label511)
        Me.Pnl腐食6.Location = New System.Drawing.Point(704, 214)
        Me.Pnl腐食6.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl腐食6.Name = "Pnl腐食6"
        Me.Pnl腐食6.Size = New System.Drawing.Size(309, 192)
        Me.Pnl腐食6.TabIndex = 5
        '
        'AeC_GRID腐食6
        '
        Me.AeC_GRID腐食6.AEC_Cell_Col_Flg = True
        Me.AeC_GRID腐食6.AEC_Cell_EditFlg = True
        Me.AeC_GRID腐食6.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID腐食6.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID腐食6.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID腐食6.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID腐食6.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID腐食6.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID腐食6.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID腐食6.AEC_EnterFlg = False
        Me.AeC_GRID腐食6.AEC_GridName = ""
        Me.AeC_GRID腐食6.AEC_Gyo_CFlg = False
        Me.AeC_GRID腐食6.AEC_Gyo_Nmax = 0
        Me.AeC_GRID腐食6.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID腐食6.AEC_HelpMsgFlag = False
        Me.AeC_GRID腐食6.Aec_Img_Click_Flg = True
        Me.AeC_GRID腐食6.AEC_Img_Enb_Change = 0
        Me.AeC_GRID腐食6.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID腐食6.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID腐食6.AEC_LineMenuFlag = False
        Me.AeC_GRID腐食6.AEC_LineNoFlag = False
        Me.AeC_GRID腐食6.AEC_ReadOnly_Flg = False
        Me.AeC_GRID腐食6.AEC_RowCount = 0
        Me.AeC_GRID腐食6.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID腐食6.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID腐食6.AllowUserToAddRows = False
        Me.AeC_GRID腐食6.AllowUserToDeleteRows = False
        Me.AeC_GRID腐食6.AllowUserToResizeColumns = False
        Me.AeC_GRID腐食6.AllowUserToResizeRows = False
        Me.AeC_GRID腐食6.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle81.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle81.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle81.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle81.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle81.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle81.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle81
        Me.AeC_GRID腐食6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle82.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle82.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle82.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle82.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle82.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle82.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID腐食6.DefaultCellStyle = DataGridViewCellStyle82
        Me.AeC_GRID腐食6.Location = New System.Drawing.Point(4, 22)
        Me.AeC_GRID腐食6.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID腐食6.Name = "AeC_GRID腐食6"
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle83.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle83.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食6.RowHeadersDefaultCellStyle = DataGridViewCellStyle83
        Me.AeC_GRID腐食6.RowHeadersWidth = 62
        Me.AeC_GRID腐食6.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID腐食6.RowTemplate.Height = 18
        Me.AeC_GRID腐食6.ShowCellToolTips = False
        Me.AeC_GRID腐食6.Size = New System.Drawing.Size(290, 164)
        Me.AeC_GRID腐食6.TabIndex = 0
        '
        'Label511
        '
        Me.Label511.AutoSize = True
        Me.Label511.Location = New System.Drawing.Point(5, 5)
        Me.Label511.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(47, 15)
        Me.Label511.TabIndex = 10
        Me.Label511.Text = "６列目"
        '
        'Pnl腐食5
        '
        Me.Pnl腐食5.Controls.Add(Me.AeC_GRID腐食5)
        Me.Pnl腐食5.Controls.Add(Me.Label512)
        Me.Pnl腐食5.Location = New System.Drawing.Point(393, 214)
        Me.Pnl腐食5.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl腐食5.Name = "Pnl腐食5"
        Me.Pnl腐食5.Size = New System.Drawing.Size(309, 192)
        Me.Pnl腐食5.TabIndex = 4
        '
        'AeC_GRID腐食5
        '
        Me.AeC_GRID腐食5.AEC_Cell_Col_Flg = True
        Me.AeC_GRID腐食5.AEC_Cell_EditFlg = True
        Me.AeC_GRID腐食5.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID腐食5.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID腐食5.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID腐食5.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID腐食5.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID腐食5.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID腐食5.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID腐食5.AEC_EnterFlg = False
        Me.AeC_GRID腐食5.AEC_GridName = ""
        Me.AeC_GRID腐食5.AEC_Gyo_CFlg = False
        Me.AeC_GRID腐食5.AEC_Gyo_Nmax = 0
        Me.AeC_GRID腐食5.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID腐食5.AEC_HelpMsgFlag = False
        Me.AeC_GRID腐食5.Aec_Img_Click_Flg = True
        Me.AeC_GRID腐食5.AEC_Img_Enb_Change = 0
        Me.AeC_GRID腐食5.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID腐食5.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID腐食5.AEC_LineMenuFlag = False
        Me.AeC_GRID腐食5.AEC_LineNoFlag = False
        Me.AeC_GRID腐食5.AEC_ReadOnly_Flg = False
        Me.AeC_GRID腐食5.AEC_RowCount = 0
        Me.AeC_GRID腐食5.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID腐食5.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID腐食5.AllowUserToAddRows = False
        Me.AeC_GRID腐食5.AllowUserToDeleteRows = False
        Me.AeC_GRID腐食5.AllowUserToResizeColumns = False
        Me.AeC_GRID腐食5.AllowUserToResizeRows = False
        Me.AeC_GRID腐食5.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle84.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle84.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle84.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle84
        Me.AeC_GRID腐食5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle85.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle85.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle85.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle85.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle85.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID腐食5.DefaultCellStyle = DataGridViewCellStyle85
        Me.AeC_GRID腐食5.Location = New System.Drawing.Point(4, 22)
        Me.AeC_GRID腐食5.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID腐食5.Name = "AeC_GRID腐食5"
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle86.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle86.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle86.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食5.RowHeadersDefaultCellStyle = DataGridViewCellStyle86
        Me.AeC_GRID腐食5.RowHeadersWidth = 62
        Me.AeC_GRID腐食5.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID腐食5.RowTemplate.Height = 18
        Me.AeC_GRID腐食5.ShowCellToolTips = False
        Me.AeC_GRID腐食5.Size = New System.Drawing.Size(290, 164)
        Me.AeC_GRID腐食5.TabIndex = 0
        '
        'Label512
        '
        Me.Label512.AutoSize = True
        Me.Label512.Location = New System.Drawing.Point(5, 5)
        Me.Label512.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label512.Name = "Label512"
        Me.Label512.Size = New System.Drawing.Size(47, 15)
        Me.Label512.TabIndex = 10
        Me.Label512.Text = "５列目"
        '
        'Pnl腐食4
        '
        Me.Pnl腐食4.Controls.Add(Me.AeC_GRID腐食4)
        Me.Pnl腐食4.Controls.Add(Me.Label513)
        Me.Pnl腐食4.Location = New System.Drawing.Point(7, 214)
        Me.Pnl腐食4.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl腐食4.Name = "Pnl腐食4"
        Me.Pnl腐食4.Size = New System.Drawing.Size(309, 192)
        Me.Pnl腐食4.TabIndex = 3
        '
        'AeC_GRID腐食4
        '
        Me.AeC_GRID腐食4.AEC_Cell_Col_Flg = True
        Me.AeC_GRID腐食4.AEC_Cell_EditFlg = True
        Me.AeC_GRID腐食4.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID腐食4.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID腐食4.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID腐食4.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID腐食4.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID腐食4.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID腐食4.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID腐食4.AEC_EnterFlg = False
        Me.AeC_GRID腐食4.AEC_GridName = ""
        Me.AeC_GRID腐食4.AEC_Gyo_CFlg = False
        Me.AeC_GRID腐食4.AEC_Gyo_Nmax = 0
        Me.AeC_GRID腐食4.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID腐食4.AEC_HelpMsgFlag = False
        Me.AeC_GRID腐食4.Aec_Img_Click_Flg = True
        Me.AeC_GRID腐食4.AEC_Img_Enb_Change = 0
        Me.AeC_GRID腐食4.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID腐食4.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID腐食4.AEC_LineMenuFlag = False
        Me.AeC_GRID腐食4.AEC_LineNoFlag = False
        Me.AeC_GRID腐食4.AEC_ReadOnly_Flg = False
        Me.AeC_GRID腐食4.AEC_RowCount = 0
        Me.AeC_GRID腐食4.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID腐食4.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID腐食4.AllowUserToAddRows = False
        Me.AeC_GRID腐食4.AllowUserToDeleteRows = False
        Me.AeC_GRID腐食4.AllowUserToResizeColumns = False
        Me.AeC_GRID腐食4.AllowUserToResizeRows = False
        Me.AeC_GRID腐食4.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle87.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle87.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle87.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle87
        Me.AeC_GRID腐食4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle88.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle88.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle88.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID腐食4.DefaultCellStyle = DataGridViewCellStyle88
        Me.AeC_GRID腐食4.Location = New System.Drawing.Point(4, 22)
        Me.AeC_GRID腐食4.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID腐食4.Name = "AeC_GRID腐食4"
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle89.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle89.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食4.RowHeadersDefaultCellStyle = DataGridViewCellStyle89
        Me.AeC_GRID腐食4.RowHeadersWidth = 62
        Me.AeC_GRID腐食4.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID腐食4.RowTemplate.Height = 18
        Me.AeC_GRID腐食4.ShowCellToolTips = False
        Me.AeC_GRID腐食4.Size = New System.Drawing.Size(290, 164)
        Me.AeC_GRID腐食4.TabIndex = 11
        '
        'Label513
        '
        Me.Label513.AutoSize = True
        Me.Label513.Location = New System.Drawing.Point(5, 5)
        Me.Label513.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label513.Name = "Label513"
        Me.Label513.Size = New System.Drawing.Size(47, 15)
        Me.Label513.TabIndex = 10
        Me.Label513.Text = "４列目"
        '
        'Pnl腐食3
        '
        Me.Pnl腐食3.Controls.Add(Me.AeC_GRID腐食3)
        Me.Pnl腐食3.Controls.Add(Me.Label316)
        Me.Pnl腐食3.Location = New System.Drawing.Point(704, 16)
        Me.Pnl腐食3.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl腐食3.Name = "Pnl腐食3"
        Me.Pnl腐食3.Size = New System.Drawing.Size(309, 192)
        Me.Pnl腐食3.TabIndex = 2
        '
        'AeC_GRID腐食3
        '
        Me.AeC_GRID腐食3.AEC_Cell_Col_Flg = True
        Me.AeC_GRID腐食3.AEC_Cell_EditFlg = True
        Me.AeC_GRID腐食3.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID腐食3.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID腐食3.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID腐食3.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID腐食3.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID腐食3.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID腐食3.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID腐食3.AEC_EnterFlg = False
        Me.AeC_GRID腐食3.AEC_GridName = ""
        Me.AeC_GRID腐食3.AEC_Gyo_CFlg = False
        Me.AeC_GRID腐食3.AEC_Gyo_Nmax = 0
        Me.AeC_GRID腐食3.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID腐食3.AEC_HelpMsgFlag = False
        Me.AeC_GRID腐食3.Aec_Img_Click_Flg = True
        Me.AeC_GRID腐食3.AEC_Img_Enb_Change = 0
        Me.AeC_GRID腐食3.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID腐食3.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID腐食3.AEC_LineMenuFlag = False
        Me.AeC_GRID腐食3.AEC_LineNoFlag = False
        Me.AeC_GRID腐食3.AEC_ReadOnly_Flg = False
        Me.AeC_GRID腐食3.AEC_RowCount = 0
        Me.AeC_GRID腐食3.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID腐食3.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID腐食3.AllowUserToAddRows = False
        Me.AeC_GRID腐食3.AllowUserToDeleteRows = False
        Me.AeC_GRID腐食3.AllowUserToResizeColumns = False
        Me.AeC_GRID腐食3.AllowUserToResizeRows = False
        Me.AeC_GRID腐食3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle90.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle90.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle90.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle90.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle90.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle90.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle90
        Me.AeC_GRID腐食3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle91.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle91.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle91.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle91.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle91.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle91.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID腐食3.DefaultCellStyle = DataGridViewCellStyle91
        Me.AeC_GRID腐食3.Location = New System.Drawing.Point(4, 22)
        Me.AeC_GRID腐食3.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID腐食3.Name = "AeC_GRID腐食3"
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle92.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle92.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食3.RowHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.AeC_GRID腐食3.RowHeadersWidth = 62
        Me.AeC_GRID腐食3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID腐食3.RowTemplate.Height = 18
        Me.AeC_GRID腐食3.ShowCellToolTips = False
        Me.AeC_GRID腐食3.Size = New System.Drawing.Size(290, 164)
        Me.AeC_GRID腐食3.TabIndex = 0
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(5, 5)
        Me.Label316.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(47, 15)
        Me.Label316.TabIndex = 10
        Me.Label316.Text = "３列目"
        '
        'Pnl腐食2
        '
        Me.Pnl腐食2.Controls.Add(Me.AeC_GRID腐食2)
        Me.Pnl腐食2.Controls.Add(Me.Label323)
        Me.Pnl腐食2.Location = New System.Drawing.Point(393, 16)
        Me.Pnl腐食2.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl腐食2.Name = "Pnl腐食2"
        Me.Pnl腐食2.Size = New System.Drawing.Size(309, 192)
        Me.Pnl腐食2.TabIndex = 1
        '
        'AeC_GRID腐食2
        '
        Me.AeC_GRID腐食2.AEC_Cell_Col_Flg = True
        Me.AeC_GRID腐食2.AEC_Cell_EditFlg = True
        Me.AeC_GRID腐食2.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID腐食2.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID腐食2.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID腐食2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID腐食2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID腐食2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID腐食2.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID腐食2.AEC_EnterFlg = False
        Me.AeC_GRID腐食2.AEC_GridName = ""
        Me.AeC_GRID腐食2.AEC_Gyo_CFlg = False
        Me.AeC_GRID腐食2.AEC_Gyo_Nmax = 0
        Me.AeC_GRID腐食2.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID腐食2.AEC_HelpMsgFlag = False
        Me.AeC_GRID腐食2.Aec_Img_Click_Flg = True
        Me.AeC_GRID腐食2.AEC_Img_Enb_Change = 0
        Me.AeC_GRID腐食2.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID腐食2.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID腐食2.AEC_LineMenuFlag = False
        Me.AeC_GRID腐食2.AEC_LineNoFlag = False
        Me.AeC_GRID腐食2.AEC_ReadOnly_Flg = False
        Me.AeC_GRID腐食2.AEC_RowCount = 0
        Me.AeC_GRID腐食2.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID腐食2.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID腐食2.AllowUserToAddRows = False
        Me.AeC_GRID腐食2.AllowUserToDeleteRows = False
        Me.AeC_GRID腐食2.AllowUserToResizeColumns = False
        Me.AeC_GRID腐食2.AllowUserToResizeRows = False
        Me.AeC_GRID腐食2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle93.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle93.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle93.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle93.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle93.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle93
        Me.AeC_GRID腐食2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle94.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle94.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle94.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle94.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle94.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle94.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID腐食2.DefaultCellStyle = DataGridViewCellStyle94
        Me.AeC_GRID腐食2.Location = New System.Drawing.Point(4, 22)
        Me.AeC_GRID腐食2.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID腐食2.Name = "AeC_GRID腐食2"
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle95.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle95.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle95.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle95.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle95.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle95.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食2.RowHeadersDefaultCellStyle = DataGridViewCellStyle95
        Me.AeC_GRID腐食2.RowHeadersWidth = 62
        Me.AeC_GRID腐食2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID腐食2.RowTemplate.Height = 18
        Me.AeC_GRID腐食2.ShowCellToolTips = False
        Me.AeC_GRID腐食2.Size = New System.Drawing.Size(290, 164)
        Me.AeC_GRID腐食2.TabIndex = 0
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(5, 5)
        Me.Label323.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(47, 15)
        Me.Label323.TabIndex = 10
        Me.Label323.Text = "２列目"
        '
        'Pnl腐食範囲1
        '
        Me.Pnl腐食範囲1.Controls.Add(Me.Label660)
        Me.Pnl腐食範囲1.Controls.Add(Me.AeC_GRID腐食1)
        Me.Pnl腐食範囲1.Controls.Add(Me.Label325)
        Me.Pnl腐食範囲1.Location = New System.Drawing.Point(7, 16)
        Me.Pnl腐食範囲1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl腐食範囲1.Name = "Pnl腐食範囲1"
        Me.Pnl腐食範囲1.Size = New System.Drawing.Size(378, 192)
        Me.Pnl腐食範囲1.TabIndex = 0
        '
        'Label660
        '
        Me.Label660.AutoSize = True
        Me.Label660.ForeColor = System.Drawing.Color.Blue
        Me.Label660.Location = New System.Drawing.Point(153, 5)
        Me.Label660.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label660.Name = "Label660"
        Me.Label660.Size = New System.Drawing.Size(195, 15)
        Me.Label660.TabIndex = 68
        Me.Label660.Text = "※低減率は鋼矢板入力値のみ"
        '
        'AeC_GRID腐食1
        '
        Me.AeC_GRID腐食1.AEC_Cell_Col_Flg = True
        Me.AeC_GRID腐食1.AEC_Cell_EditFlg = True
        Me.AeC_GRID腐食1.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID腐食1.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID腐食1.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID腐食1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID腐食1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID腐食1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID腐食1.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID腐食1.AEC_EnterFlg = False
        Me.AeC_GRID腐食1.AEC_GridName = ""
        Me.AeC_GRID腐食1.AEC_Gyo_CFlg = False
        Me.AeC_GRID腐食1.AEC_Gyo_Nmax = 0
        Me.AeC_GRID腐食1.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID腐食1.AEC_HelpMsgFlag = False
        Me.AeC_GRID腐食1.Aec_Img_Click_Flg = True
        Me.AeC_GRID腐食1.AEC_Img_Enb_Change = 0
        Me.AeC_GRID腐食1.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID腐食1.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID腐食1.AEC_LineMenuFlag = False
        Me.AeC_GRID腐食1.AEC_LineNoFlag = False
        Me.AeC_GRID腐食1.AEC_ReadOnly_Flg = False
        Me.AeC_GRID腐食1.AEC_RowCount = 0
        Me.AeC_GRID腐食1.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID腐食1.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID腐食1.AllowUserToAddRows = False
        Me.AeC_GRID腐食1.AllowUserToDeleteRows = False
        Me.AeC_GRID腐食1.AllowUserToResizeColumns = False
        Me.AeC_GRID腐食1.AllowUserToResizeRows = False
        Me.AeC_GRID腐食1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle96.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle96.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle96.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle96.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle96.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle96.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle96
        Me.AeC_GRID腐食1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle97.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle97.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle97.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle97.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle97.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle97.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID腐食1.DefaultCellStyle = DataGridViewCellStyle97
        Me.AeC_GRID腐食1.Location = New System.Drawing.Point(4, 22)
        Me.AeC_GRID腐食1.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID腐食1.Name = "AeC_GRID腐食1"
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle98.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle98.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle98.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle98.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle98.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle98.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食1.RowHeadersDefaultCellStyle = DataGridViewCellStyle98
        Me.AeC_GRID腐食1.RowHeadersWidth = 62
        Me.AeC_GRID腐食1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID腐食1.RowTemplate.Height = 18
        Me.AeC_GRID腐食1.ShowCellToolTips = False
        Me.AeC_GRID腐食1.Size = New System.Drawing.Size(339, 164)
        Me.AeC_GRID腐食1.TabIndex = 11
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(5, 5)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(47, 15)
        Me.Label325.TabIndex = 10
        Me.Label325.Text = "１列目"
        '
        'TabPage土質条件
        '
        Me.TabPage土質条件.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage土質条件.Controls.Add(Me.GroupBox65)
        Me.TabPage土質条件.Controls.Add(Me.GroupS型Ks)
        Me.TabPage土質条件.Controls.Add(Me.GroupBox58)
        Me.TabPage土質条件.Controls.Add(Me.Gpb_gm0603)
        Me.TabPage土質条件.Controls.Add(Me.GroupBox63)
        Me.TabPage土質条件.Controls.Add(Me.GroupC型Kc)
        Me.TabPage土質条件.Location = New System.Drawing.Point(4, 25)
        Me.TabPage土質条件.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage土質条件.Name = "TabPage土質条件"
        Me.TabPage土質条件.Size = New System.Drawing.Size(1740, 980)
        Me.TabPage土質条件.TabIndex = 2
        Me.TabPage土質条件.Text = "土質条件"
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.Label593)
        Me.GroupBox65.Controls.Add(Me.Label595)
        Me.GroupBox65.Controls.Add(Me.Label592)
        Me.GroupBox65.Controls.Add(Me.TxtX)
        Me.GroupBox65.Location = New System.Drawing.Point(265, 523)
        Me.GroupBox65.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox65.Size = New System.Drawing.Size(330, 54)
        Me.GroupBox65.TabIndex = 5
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "qu(N/mm2)=N/XのX"
        '
        'Label593
        '
        Me.Label593.AutoSize = True
        Me.Label593.ForeColor = System.Drawing.Color.Blue
        Me.Label593.Location = New System.Drawing.Point(232, 24)
        Me.Label593.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label593.Name = "Label593"
        Me.Label593.Size = New System.Drawing.Size(91, 15)
        Me.Label593.TabIndex = 21
        Me.Label593.Text = "※40.0～55.0"
        '
        'Label595
        '
        Me.Label595.AutoSize = True
        Me.Label595.Location = New System.Drawing.Point(16, 24)
        Me.Label595.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label595.Name = "Label595"
        Me.Label595.Size = New System.Drawing.Size(115, 15)
        Me.Label595.TabIndex = 17
        Me.Label595.Text = "6：粘性土qu→Kh"
        '
        'Label592
        '
        Me.Label592.AutoSize = True
        Me.Label592.Location = New System.Drawing.Point(139, 24)
        Me.Label592.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label592.Name = "Label592"
        Me.Label592.Size = New System.Drawing.Size(16, 15)
        Me.Label592.TabIndex = 20
        Me.Label592.Text = "X"
        '
        'TxtX
        '
        Me.TxtX.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtX.Location = New System.Drawing.Point(170, 21)
        Me.TxtX.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtX.Name = "TxtX"
        Me.TxtX.Size = New System.Drawing.Size(51, 22)
        Me.TxtX.TabIndex = 6
        '
        'GroupS型Ks
        '
        Me.GroupS型Ks.Controls.Add(Me.Label332)
        Me.GroupS型Ks.Controls.Add(Me.txtKsInput1)
        Me.GroupS型Ks.Controls.Add(Me.RadioKsPtn1)
        Me.GroupS型Ks.Controls.Add(Me.txtKsInput0)
        Me.GroupS型Ks.Controls.Add(Me.RadioKsPtn0)
        Me.GroupS型Ks.Controls.Add(Me.Label338)
        Me.GroupS型Ks.Location = New System.Drawing.Point(499, 443)
        Me.GroupS型Ks.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupS型Ks.Name = "GroupS型Ks"
        Me.GroupS型Ks.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupS型Ks.Size = New System.Drawing.Size(282, 76)
        Me.GroupS型Ks.TabIndex = 3
        Me.GroupS型Ks.TabStop = False
        Me.GroupS型Ks.Text = "Ks(kN/m^3.5)※S型地盤のみ"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(134, 50)
        Me.Label332.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(89, 15)
        Me.Label332.TabIndex = 73
        Me.Label332.Text = "N値の増加率"
        '
        'txtKsInput1
        '
        Me.txtKsInput1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKsInput1.Location = New System.Drawing.Point(223, 47)
        Me.txtKsInput1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKsInput1.Name = "txtKsInput1"
        Me.txtKsInput1.Size = New System.Drawing.Size(50, 22)
        Me.txtKsInput1.TabIndex = 58
        '
        'RadioKsPtn1
        '
        Me.RadioKsPtn1.AutoSize = True
        Me.RadioKsPtn1.Location = New System.Drawing.Point(12, 48)
        Me.RadioKsPtn1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKsPtn1.Name = "RadioKsPtn1"
        Me.RadioKsPtn1.Size = New System.Drawing.Size(124, 19)
        Me.RadioKsPtn1.TabIndex = 57
        Me.RadioKsPtn1.TabStop = True
        Me.RadioKsPtn1.Text = "Ks=592N^0.654"
        Me.RadioKsPtn1.UseVisualStyleBackColor = True
        '
        'txtKsInput0
        '
        Me.txtKsInput0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKsInput0.Location = New System.Drawing.Point(223, 23)
        Me.txtKsInput0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKsInput0.Name = "txtKsInput0"
        Me.txtKsInput0.Size = New System.Drawing.Size(50, 22)
        Me.txtKsInput0.TabIndex = 4
        '
        'RadioKsPtn0
        '
        Me.RadioKsPtn0.AutoSize = True
        Me.RadioKsPtn0.Location = New System.Drawing.Point(12, 24)
        Me.RadioKsPtn0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKsPtn0.Name = "RadioKsPtn0"
        Me.RadioKsPtn0.Size = New System.Drawing.Size(70, 19)
        Me.RadioKsPtn0.TabIndex = 0
        Me.RadioKsPtn0.TabStop = True
        Me.RadioKsPtn0.Text = "入力値"
        Me.RadioKsPtn0.UseVisualStyleBackColor = True
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(92, 45)
        Me.Label338.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(15, 15)
        Me.Label338.TabIndex = 74
        Me.Label338.Text = "-"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.Group杭の支持機構)
        Me.GroupBox58.Controls.Add(Me.RadioDositu4)
        Me.GroupBox58.Controls.Add(Me.RadioDositu5)
        Me.GroupBox58.Controls.Add(Me.RadioDositu6)
        Me.GroupBox58.Controls.Add(Me.Lbl選択状態)
        Me.GroupBox58.Controls.Add(Me.Btn土質状態Copy)
        Me.GroupBox58.Controls.Add(Me.RadioDositu1)
        Me.GroupBox58.Controls.Add(Me.TxtCo基準高)
        Me.GroupBox58.Controls.Add(Me.Btn土質AllCopy)
        Me.GroupBox58.Controls.Add(Me.RadioDositu2)
        Me.GroupBox58.Controls.Add(Me.Label314)
        Me.GroupBox58.Controls.Add(Me.RadioDositu3)
        Me.GroupBox58.Controls.Add(Me.AeC_GRID土層)
        Me.GroupBox58.Controls.Add(Me.Panel22)
        Me.GroupBox58.Location = New System.Drawing.Point(8, 5)
        Me.GroupBox58.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox58.Size = New System.Drawing.Size(947, 433)
        Me.GroupBox58.TabIndex = 0
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "各列"
        '
        'Group杭の支持機構
        '
        Me.Group杭の支持機構.Controls.Add(Me.Radio摩擦杭)
        Me.Group杭の支持機構.Controls.Add(Me.Radio支持杭)
        Me.Group杭の支持機構.Location = New System.Drawing.Point(9, 335)
        Me.Group杭の支持機構.Margin = New System.Windows.Forms.Padding(4)
        Me.Group杭の支持機構.Name = "Group杭の支持機構"
        Me.Group杭の支持機構.Padding = New System.Windows.Forms.Padding(4)
        Me.Group杭の支持機構.Size = New System.Drawing.Size(186, 53)
        Me.Group杭の支持機構.TabIndex = 9
        Me.Group杭の支持機構.TabStop = False
        Me.Group杭の支持機構.Text = "杭の支持機構"
        '
        'Radio摩擦杭
        '
        Me.Radio摩擦杭.AutoSize = True
        Me.Radio摩擦杭.Location = New System.Drawing.Point(85, 24)
        Me.Radio摩擦杭.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio摩擦杭.Name = "Radio摩擦杭"
        Me.Radio摩擦杭.Size = New System.Drawing.Size(70, 19)
        Me.Radio摩擦杭.TabIndex = 1
        Me.Radio摩擦杭.TabStop = True
        Me.Radio摩擦杭.Text = "摩擦杭"
        Me.Radio摩擦杭.UseVisualStyleBackColor = True
        '
        'Radio支持杭
        '
        Me.Radio支持杭.AutoSize = True
        Me.Radio支持杭.Location = New System.Drawing.Point(16, 24)
        Me.Radio支持杭.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio支持杭.Name = "Radio支持杭"
        Me.Radio支持杭.Size = New System.Drawing.Size(70, 19)
        Me.Radio支持杭.TabIndex = 0
        Me.Radio支持杭.TabStop = True
        Me.Radio支持杭.Text = "支持杭"
        Me.Radio支持杭.UseVisualStyleBackColor = True
        '
        'RadioDositu4
        '
        Me.RadioDositu4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDositu4.Location = New System.Drawing.Point(8, 148)
        Me.RadioDositu4.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDositu4.Name = "RadioDositu4"
        Me.RadioDositu4.Size = New System.Drawing.Size(85, 30)
        Me.RadioDositu4.TabIndex = 3
        Me.RadioDositu4.Tag = "3"
        Me.RadioDositu4.Text = "4列目"
        Me.RadioDositu4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDositu4, "4列目の土質条件を表示")
        Me.RadioDositu4.UseVisualStyleBackColor = True
        '
        'RadioDositu5
        '
        Me.RadioDositu5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDositu5.Location = New System.Drawing.Point(8, 181)
        Me.RadioDositu5.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDositu5.Name = "RadioDositu5"
        Me.RadioDositu5.Size = New System.Drawing.Size(85, 30)
        Me.RadioDositu5.TabIndex = 4
        Me.RadioDositu5.Tag = "4"
        Me.RadioDositu5.Text = "5列目"
        Me.RadioDositu5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDositu5, "5列目の土質条件を表示")
        Me.RadioDositu5.UseVisualStyleBackColor = True
        '
        'RadioDositu6
        '
        Me.RadioDositu6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDositu6.Location = New System.Drawing.Point(8, 214)
        Me.RadioDositu6.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDositu6.Name = "RadioDositu6"
        Me.RadioDositu6.Size = New System.Drawing.Size(85, 30)
        Me.RadioDositu6.TabIndex = 5
        Me.RadioDositu6.Tag = "5"
        Me.RadioDositu6.Text = "6列目"
        Me.RadioDositu6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDositu6, "6列目の土質条件を表示")
        Me.RadioDositu6.UseVisualStyleBackColor = True
        '
        'Lbl選択状態
        '
        Me.Lbl選択状態.AutoSize = True
        Me.Lbl選択状態.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl選択状態.Location = New System.Drawing.Point(8, 25)
        Me.Lbl選択状態.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl選択状態.Name = "Lbl選択状態"
        Me.Lbl選択状態.Size = New System.Drawing.Size(63, 13)
        Me.Lbl選択状態.TabIndex = 159
    End Sub

End Class
