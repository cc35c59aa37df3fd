Partial Class frmTab杭条件
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle162 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle163 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle164 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle165 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle166 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle167 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle168 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle169 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle170 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle171 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'AeC_GRID断面力算出位置4
        '
        DataGridViewCellStyle162.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle162.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle162.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle162.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle162.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle162.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle162.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置4.RowHeadersDefaultCellStyle = DataGridViewCellStyle162
        Me.AeC_GRID断面力算出位置4.RowHeadersWidth = 62
        Me.AeC_GRID断面力算出位置4.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID断面力算出位置4.RowTemplate.Height = 18
        Me.AeC_GRID断面力算出位置4.ShowCellToolTips = False
        Me.AeC_GRID断面力算出位置4.Size = New System.Drawing.Size(75, 175)
        Me.AeC_GRID断面力算出位置4.TabIndex = 0
        '
        'Panel142
        '
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel142.Controls.Add(Me.Label524)
        Me.Panel142.Location = New System.Drawing.Point(51, 27)
        Me.Panel142.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(72, 24)
        Me.Panel142.TabIndex = 446
        '
        'Label524
        '
        Me.Label524.AutoSize = True
        Me.Label524.Location = New System.Drawing.Point(5, 4)
        Me.Label524.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(56, 15)
        Me.Label524.TabIndex = 12
        Me.Label524.Text = "Y(標高)"
        '
        'Panel143
        '
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.Label525)
        Me.Panel143.Location = New System.Drawing.Point(4, 27)
        Me.Panel143.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(48, 24)
        Me.Panel143.TabIndex = 445
        '
        'Label525
        '
        Me.Label525.AutoSize = True
        Me.Label525.Location = New System.Drawing.Point(3, 4)
        Me.Label525.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label525.Name = "Label525"
        Me.Label525.Size = New System.Drawing.Size(25, 15)
        Me.Label525.TabIndex = 12
        Me.Label525.Text = "No"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(16, 334)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(132, 15)
        Me.Label36.TabIndex = 451
        Me.Label36.Text = "※変位、フレームのみ"
        '
        'Pnl断面力算出位置3
        '
        Me.Pnl断面力算出位置3.Controls.Add(Me.Panel29)
        Me.Pnl断面力算出位置3.Controls.Add(Me.AeC_GRID断面力算出位置3)
        Me.Pnl断面力算出位置3.Controls.Add(Me.Panel30)
        Me.Pnl断面力算出位置3.Controls.Add(Me.Panel32)
        Me.Pnl断面力算出位置3.Location = New System.Drawing.Point(270, 22)
        Me.Pnl断面力算出位置3.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl断面力算出位置3.Name = "Pnl断面力算出位置3"
        Me.Pnl断面力算出位置3.Size = New System.Drawing.Size(128, 308)
        Me.Pnl断面力算出位置3.TabIndex = 2
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label394)
        Me.Panel29.Location = New System.Drawing.Point(4, 4)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(119, 24)
        Me.Panel29.TabIndex = 448
        '
        'Label394
        '
        Me.Label394.AutoSize = True
        Me.Label394.Location = New System.Drawing.Point(37, 2)
        Me.Label394.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(45, 15)
        Me.Label394.TabIndex = 12
        Me.Label394.Text = "3列目"
        '
        'AeC_GRID断面力算出位置3
        '
        Me.AeC_GRID断面力算出位置3.AEC_Cell_Col_Flg = True
        Me.AeC_GRID断面力算出位置3.AEC_Cell_EditFlg = True
        Me.AeC_GRID断面力算出位置3.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRID断面力算出位置3.AEC_Cell_MIN_Value = 0.0R
        Me.AeC_GRID断面力算出位置3.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID断面力算出位置3.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID断面力算出位置3.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID断面力算出位置3.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID断面力算出位置3.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID断面力算出位置3.AEC_EnterFlg = False
        Me.AeC_GRID断面力算出位置3.AEC_GridName = ""
        Me.AeC_GRID断面力算出位置3.AEC_Gyo_CFlg = False
        Me.AeC_GRID断面力算出位置3.AEC_Gyo_Nmax = 0
        Me.AeC_GRID断面力算出位置3.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID断面力算出位置3.AEC_HelpMsgFlag = False
        Me.AeC_GRID断面力算出位置3.Aec_Img_Click_Flg = True
        Me.AeC_GRID断面力算出位置3.AEC_Img_Enb_Change = 0
        Me.AeC_GRID断面力算出位置3.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID断面力算出位置3.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID断面力算出位置3.AEC_LineMenuFlag = False
        Me.AeC_GRID断面力算出位置3.AEC_LineNoFlag = False
        Me.AeC_GRID断面力算出位置3.AEC_ReadOnly_Flg = False
        Me.AeC_GRID断面力算出位置3.AEC_RowCount = 0
        Me.AeC_GRID断面力算出位置3.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID断面力算出位置3.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID断面力算出位置3.AllowUserToAddRows = False
        Me.AeC_GRID断面力算出位置3.AllowUserToDeleteRows = False
        Me.AeC_GRID断面力算出位置3.AllowUserToResizeColumns = False
        Me.AeC_GRID断面力算出位置3.AllowUserToResizeRows = False
        Me.AeC_GRID断面力算出位置3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle163.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle163.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle163.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle163.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle163.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle163.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle163.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle163
        Me.AeC_GRID断面力算出位置3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle164.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle164.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle164.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle164.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle164.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle164.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle164.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID断面力算出位置3.DefaultCellStyle = DataGridViewCellStyle164
        Me.AeC_GRID断面力算出位置3.Location = New System.Drawing.Point(4, 50)
        Me.AeC_GRID断面力算出位置3.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID断面力算出位置3.Name = "AeC_GRID断面力算出位置3"
        DataGridViewCellStyle165.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle165.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle165.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle165.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle165.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle165.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle165.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置3.RowHeadersDefaultCellStyle = DataGridViewCellStyle165
        Me.AeC_GRID断面力算出位置3.RowHeadersWidth = 62
        Me.AeC_GRID断面力算出位置3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID断面力算出位置3.RowTemplate.Height = 18
        Me.AeC_GRID断面力算出位置3.ShowCellToolTips = False
        Me.AeC_GRID断面力算出位置3.Size = New System.Drawing.Size(75, 175)
        Me.AeC_GRID断面力算出位置3.TabIndex = 0
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label396)
        Me.Panel30.Location = New System.Drawing.Point(51, 27)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(72, 24)
        Me.Panel30.TabIndex = 446
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(5, 4)
        Me.Label396.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(56, 15)
        Me.Label396.TabIndex = 12
        Me.Label396.Text = "Y(標高)"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label397)
        Me.Panel32.Location = New System.Drawing.Point(4, 27)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(48, 24)
        Me.Panel32.TabIndex = 445
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(3, 4)
        Me.Label397.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(25, 15)
        Me.Label397.TabIndex = 12
        Me.Label397.Text = "No"
        '
        'Pnl断面力算出位置2
        '
        Me.Pnl断面力算出位置2.Controls.Add(Me.Panel24)
        Me.Pnl断面力算出位置2.Controls.Add(Me.AeC_GRID断面力算出位置2)
        Me.Pnl断面力算出位置2.Controls.Add(Me.Panel25)
        Me.Pnl断面力算出位置2.Controls.Add(Me.Panel26)
        Me.Pnl断面力算出位置2.Location = New System.Drawing.Point(138, 22)
        Me.Pnl断面力算出位置2.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl断面力算出位置2.Name = "Pnl断面力算出位置2"
        Me.Pnl断面力算出位置2.Size = New System.Drawing.Size(128, 308)
        Me.Pnl断面力算出位置2.TabIndex = 1
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label386)
        Me.Panel24.Location = New System.Drawing.Point(4, 4)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(119, 24)
        Me.Panel24.TabIndex = 448
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(37, 2)
        Me.Label386.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(45, 15)
        Me.Label386.TabIndex = 12
        Me.Label386.Text = "2列目"
        '
        'AeC_GRID断面力算出位置2
        '
        Me.AeC_GRID断面力算出位置2.AEC_Cell_Col_Flg = True
        Me.AeC_GRID断面力算出位置2.AEC_Cell_EditFlg = True
        Me.AeC_GRID断面力算出位置2.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRID断面力算出位置2.AEC_Cell_MIN_Value = 0.0R
        Me.AeC_GRID断面力算出位置2.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID断面力算出位置2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID断面力算出位置2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID断面力算出位置2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID断面力算出位置2.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID断面力算出位置2.AEC_EnterFlg = False
        Me.AeC_GRID断面力算出位置2.AEC_GridName = ""
        Me.AeC_GRID断面力算出位置2.AEC_Gyo_CFlg = False
        Me.AeC_GRID断面力算出位置2.AEC_Gyo_Nmax = 0
        Me.AeC_GRID断面力算出位置2.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID断面力算出位置2.AEC_HelpMsgFlag = False
        Me.AeC_GRID断面力算出位置2.Aec_Img_Click_Flg = True
        Me.AeC_GRID断面力算出位置2.AEC_Img_Enb_Change = 0
        Me.AeC_GRID断面力算出位置2.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID断面力算出位置2.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID断面力算出位置2.AEC_LineMenuFlag = False
        Me.AeC_GRID断面力算出位置2.AEC_LineNoFlag = False
        Me.AeC_GRID断面力算出位置2.AEC_ReadOnly_Flg = False
        Me.AeC_GRID断面力算出位置2.AEC_RowCount = 0
        Me.AeC_GRID断面力算出位置2.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID断面力算出位置2.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID断面力算出位置2.AllowUserToAddRows = False
        Me.AeC_GRID断面力算出位置2.AllowUserToDeleteRows = False
        Me.AeC_GRID断面力算出位置2.AllowUserToResizeColumns = False
        Me.AeC_GRID断面力算出位置2.AllowUserToResizeRows = False
        Me.AeC_GRID断面力算出位置2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle166.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle166.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle166.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle166.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle166.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle166.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle166.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle166
        Me.AeC_GRID断面力算出位置2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle167.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle167.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle167.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle167.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle167.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle167.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle167.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID断面力算出位置2.DefaultCellStyle = DataGridViewCellStyle167
        Me.AeC_GRID断面力算出位置2.Location = New System.Drawing.Point(4, 50)
        Me.AeC_GRID断面力算出位置2.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID断面力算出位置2.Name = "AeC_GRID断面力算出位置2"
        DataGridViewCellStyle168.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle168.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle168.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle168.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle168.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle168.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle168.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置2.RowHeadersDefaultCellStyle = DataGridViewCellStyle168
        Me.AeC_GRID断面力算出位置2.RowHeadersWidth = 62
        Me.AeC_GRID断面力算出位置2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID断面力算出位置2.RowTemplate.Height = 18
        Me.AeC_GRID断面力算出位置2.ShowCellToolTips = False
        Me.AeC_GRID断面力算出位置2.Size = New System.Drawing.Size(75, 175)
        Me.AeC_GRID断面力算出位置2.TabIndex = 0
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label392)
        Me.Panel25.Location = New System.Drawing.Point(51, 27)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(72, 24)
        Me.Panel25.TabIndex = 446
        '
        'Label392
        '
        Me.Label392.AutoSize = True
        Me.Label392.Location = New System.Drawing.Point(5, 4)
        Me.Label392.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(56, 15)
        Me.Label392.TabIndex = 12
        Me.Label392.Text = "Y(標高)"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label393)
        Me.Panel26.Location = New System.Drawing.Point(4, 27)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(48, 24)
        Me.Panel26.TabIndex = 445
        '
        'Label393
        '
        Me.Label393.AutoSize = True
        Me.Label393.Location = New System.Drawing.Point(3, 4)
        Me.Label393.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(25, 15)
        Me.Label393.TabIndex = 12
        Me.Label393.Text = "No"
        '
        'Pnl断面力算出位置1
        '
        Me.Pnl断面力算出位置1.Controls.Add(Me.Panel20)
        Me.Pnl断面力算出位置1.Controls.Add(Me.AeC_GRID断面力算出位置1)
        Me.Pnl断面力算出位置1.Controls.Add(Me.Panel断面算出位置Y)
        Me.Pnl断面力算出位置1.Controls.Add(Me.Panel断面算出位置No)
        Me.Pnl断面力算出位置1.Location = New System.Drawing.Point(8, 22)
        Me.Pnl断面力算出位置1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl断面力算出位置1.Name = "Pnl断面力算出位置1"
        Me.Pnl断面力算出位置1.Size = New System.Drawing.Size(128, 308)
        Me.Pnl断面力算出位置1.TabIndex = 0
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label390)
        Me.Panel20.Location = New System.Drawing.Point(4, 4)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(119, 24)
        Me.Panel20.TabIndex = 448
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Location = New System.Drawing.Point(37, 2)
        Me.Label390.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(45, 15)
        Me.Label390.TabIndex = 12
        Me.Label390.Text = "1列目"
        '
        'AeC_GRID断面力算出位置1
        '
        Me.AeC_GRID断面力算出位置1.AEC_Cell_Col_Flg = True
        Me.AeC_GRID断面力算出位置1.AEC_Cell_EditFlg = True
        Me.AeC_GRID断面力算出位置1.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRID断面力算出位置1.AEC_Cell_MIN_Value = 0.0R
        Me.AeC_GRID断面力算出位置1.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID断面力算出位置1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID断面力算出位置1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID断面力算出位置1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID断面力算出位置1.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID断面力算出位置1.AEC_EnterFlg = False
        Me.AeC_GRID断面力算出位置1.AEC_GridName = ""
        Me.AeC_GRID断面力算出位置1.AEC_Gyo_CFlg = False
        Me.AeC_GRID断面力算出位置1.AEC_Gyo_Nmax = 0
        Me.AeC_GRID断面力算出位置1.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID断面力算出位置1.AEC_HelpMsgFlag = False
        Me.AeC_GRID断面力算出位置1.Aec_Img_Click_Flg = True
        Me.AeC_GRID断面力算出位置1.AEC_Img_Enb_Change = 0
        Me.AeC_GRID断面力算出位置1.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID断面力算出位置1.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID断面力算出位置1.AEC_LineMenuFlag = False
        Me.AeC_GRID断面力算出位置1.AEC_LineNoFlag = False
        Me.AeC_GRID断面力算出位置1.AEC_ReadOnly_Flg = False
        Me.AeC_GRID断面力算出位置1.AEC_RowCount = 0
        Me.AeC_GRID断面力算出位置1.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID断面力算出位置1.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID断面力算出位置1.AllowUserToAddRows = False
        Me.AeC_GRID断面力算出位置1.AllowUserToDeleteRows = False
        Me.AeC_GRID断面力算出位置1.AllowUserToResizeColumns = False
        Me.AeC_GRID断面力算出位置1.AllowUserToResizeRows = False
        Me.AeC_GRID断面力算出位置1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle169.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle169.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle169.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle169.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle169.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle169.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle169.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle169
        Me.AeC_GRID断面力算出位置1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle170.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle170.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle170.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle170.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle170.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle170.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle170.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID断面力算出位置1.DefaultCellStyle = DataGridViewCellStyle170
        Me.AeC_GRID断面力算出位置1.Location = New System.Drawing.Point(4, 50)
        Me.AeC_GRID断面力算出位置1.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID断面力算出位置1.Name = "AeC_GRID断面力算出位置1"
        DataGridViewCellStyle171.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle171.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle171.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle171.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle171.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle171.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle171.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置1.RowHeadersDefaultCellStyle = DataGridViewCellStyle171
        Me.AeC_GRID断面力算出位置1.RowHeadersWidth = 62
        Me.AeC_GRID断面力算出位置1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID断面力算出位置1.RowTemplate.Height = 18
        Me.AeC_GRID断面力算出位置1.ShowCellToolTips = False
        Me.AeC_GRID断面力算出位置1.Size = New System.Drawing.Size(75, 240)
        Me.AeC_GRID断面力算出位置1.TabIndex = 0
        '
        'Panel断面算出位置Y
        '
        Me.Panel断面算出位置Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel断面算出位置Y.Controls.Add(Me.Label389)
        Me.Panel断面算出位置Y.Location = New System.Drawing.Point(51, 27)
        Me.Panel断面算出位置Y.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel断面算出位置Y.Name = "Panel断面算出位置Y"
        Me.Panel断面算出位置Y.Size = New System.Drawing.Size(72, 24)
        Me.Panel断面算出位置Y.TabIndex = 446
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(5, 4)
        Me.Label389.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(56, 15)
        Me.Label389.TabIndex = 12
        Me.Label389.Text = "Y(標高)"
        '
        'Panel断面算出位置No
        '
        Me.Panel断面算出位置No.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel断面算出位置No.Controls.Add(Me.Label387)
        Me.Panel断面算出位置No.Location = New System.Drawing.Point(4, 27)
        Me.Panel断面算出位置No.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel断面算出位置No.Name = "Panel断面算出位置No"
        Me.Panel断面算出位置No.Size = New System.Drawing.Size(48, 24)
        Me.Panel断面算出位置No.TabIndex = 445
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(3, 4)
        Me.Label387.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(25, 15)
        Me.Label387.TabIndex = 12
        Me.Label387.Text = "No"
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.Label23)
        Me.GroupBox67.Controls.Add(Me.RadioNeirePtn1)
        Me.GroupBox67.Controls.Add(Me.RadioNeirePtn0)
        Me.GroupBox67.Location = New System.Drawing.Point(621, 12)
        Me.GroupBox67.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox67.Size = New System.Drawing.Size(204, 92)
        Me.GroupBox67.TabIndex = 3
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "根入れ長の算定式"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(12, 72)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(175, 15)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "※変位、フレーム、チャンのみ"
        '
        'RadioNeirePtn1
        '
        Me.RadioNeirePtn1.AutoSize = True
        Me.RadioNeirePtn1.Location = New System.Drawing.Point(12, 48)
        Me.RadioNeirePtn1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNeirePtn1.Name = "RadioNeirePtn1"
        Me.RadioNeirePtn1.Size = New System.Drawing.Size(95, 19)
        Me.RadioNeirePtn1.TabIndex = 1
        Me.RadioNeirePtn1.TabStop = True
        Me.RadioNeirePtn1.Text = "L ≧ X/β "
        Me.RadioNeirePtn1.UseVisualStyleBackColor = True
        '
        'RadioNeirePtn0
        '
        Me.RadioNeirePtn0.AutoSize = True
        Me.RadioNeirePtn0.Location = New System.Drawing.Point(12, 24)
        Me.RadioNeirePtn0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNeirePtn0.Name = "RadioNeirePtn0"
        Me.RadioNeirePtn0.Size = New System.Drawing.Size(109, 19)
        Me.RadioNeirePtn0.TabIndex = 0
        Me.RadioNeirePtn0.TabStop = True
        Me.RadioNeirePtn0.Text = "ΣβiTi ≧ X "
        Me.RadioNeirePtn0.UseVisualStyleBackColor = True
        '
        'Group打設工法
        '
        Me.Group打設工法.Controls.Add(Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500)
        Me.Group打設工法.Controls.Add(Me.Radio中堀工法H29)
        Me.Group打設工法.Controls.Add(Me.Radio埋込杭)
        Me.Group打設工法.Controls.Add(Me.Radio中堀工法H24)
        Me.Group打設工法.Controls.Add(Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N)
        Me.Group打設工法.Controls.Add(Me.Radio打込工法バイブロハンマ)
        Me.Group打設工法.Controls.Add(Me.Radio打込工法打撃工法)
        Me.Group打設工法.Location = New System.Drawing.Point(12, 12)
        Me.Group打設工法.Margin = New System.Windows.Forms.Padding(4)
        Me.Group打設工法.Name = "Group打設工法"
        Me.Group打設工法.Padding = New System.Windows.Forms.Padding(4)
        Me.Group打設工法.Size = New System.Drawing.Size(313, 190)
        Me.Group打設工法.TabIndex = 0
        Me.Group打設工法.TabStop = False
        Me.Group打設工法.Text = "打設工法"
        '
        'Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500
        '
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.AutoSize = True
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.Location = New System.Drawing.Point(12, 168)
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.Name = "Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500"
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.Size = New System.Drawing.Size(291, 19)
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.TabIndex = 7
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.TabStop = True
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.Text = "ジャイロプレス(回転切削圧入)工法 qd=4500"
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd4500.UseVisualStyleBackColor = True
        '
        'Radio中堀工法H29
        '
        Me.Radio中堀工法H29.AutoSize = True
        Me.Radio中堀工法H29.Location = New System.Drawing.Point(12, 96)
        Me.Radio中堀工法H29.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H29.Name = "Radio中堀工法H29"
        Me.Radio中堀工法H29.Size = New System.Drawing.Size(211, 19)
        Me.Radio中堀工法H29.TabIndex = 6
        Me.Radio中堀工法H29.TabStop = True
        Me.Radio中堀工法H29.Text = "中堀工法(H29道路橋示方書)"
        Me.Radio中堀工法H29.UseVisualStyleBackColor = True
        '
        'Radio埋込杭
        '
        Me.Radio埋込杭.AutoSize = True
        Me.Radio埋込杭.Location = New System.Drawing.Point(12, 120)
        Me.Radio埋込杭.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio埋込杭.Name = "Radio埋込杭"
        Me.Radio埋込杭.Size = New System.Drawing.Size(231, 19)
        Me.Radio埋込杭.TabIndex = 3
        Me.Radio埋込杭.TabStop = True
        Me.Radio埋込杭.Text = "埋込杭(漁港構造物の設計ガイド)"
        Me.Radio埋込杭.UseVisualStyleBackColor = True
        '
        'Radio中堀工法H24
        '
        Me.Radio中堀工法H24.AutoSize = True
        Me.Radio中堀工法H24.Location = New System.Drawing.Point(12, 72)
        Me.Radio中堀工法H24.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H24.Name = "Radio中堀工法H24"
        Me.Radio中堀工法H24.Size = New System.Drawing.Size(211, 19)
        Me.Radio中堀工法H24.TabIndex = 2
        Me.Radio中堀工法H24.TabStop = True
        Me.Radio中堀工法H24.Text = "中堀工法(H24道路橋示方書)"
        Me.Radio中堀工法H24.UseVisualStyleBackColor = True
        '
        'Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N
        '
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.AutoSize = True
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.Location = New System.Drawing.Point(12, 144)
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.Name = "Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N"
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.Size = New System.Drawing.Size(285, 19)
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.TabIndex = 4
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.TabStop = True
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.Text = "ジャイロプレス(回転切削圧入)工法 qd=60N"
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法qd60N.UseVisualStyleBackColor = True
        '
        'Radio打込工法バイブロハンマ
        '
        Me.Radio打込工法バイブロハンマ.AutoSize = True
        Me.Radio打込工法バイブロハンマ.Location = New System.Drawing.Point(12, 48)
        Me.Radio打込工法バイブロハンマ.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio打込工法バイブロハンマ.Name = "Radio打込工法バイブロハンマ"
        Me.Radio打込工法バイブロハンマ.Size = New System.Drawing.Size(244, 19)
        Me.Radio打込工法バイブロハンマ.TabIndex = 1
        Me.Radio打込工法バイブロハンマ.TabStop = True
        Me.Radio打込工法バイブロハンマ.Text = "打込工法-バイブロハンマ(港湾基準)"
        Me.Radio打込工法バイブロハンマ.UseVisualStyleBackColor = True
        '
        'Radio打込工法打撃工法
        '
        Me.Radio打込工法打撃工法.AutoSize = True
        Me.Radio打込工法打撃工法.Location = New System.Drawing.Point(12, 24)
        Me.Radio打込工法打撃工法.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio打込工法打撃工法.Name = "Radio打込工法打撃工法"
        Me.Radio打込工法打撃工法.Size = New System.Drawing.Size(223, 19)
        Me.Radio打込工法打撃工法.TabIndex = 0
        Me.Radio打込工法打撃工法.TabStop = True
        Me.Radio打込工法打撃工法.Text = "打込工法-打撃工法(港湾基準)"
        Me.Radio打込工法打撃工法.UseVisualStyleBackColor = True
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.RadioOuryokuPtn1)
        Me.GroupBox66.Controls.Add(Me.RadioOuryokuPtn0)
        Me.GroupBox66.Location = New System.Drawing.Point(333, 149)
        Me.GroupBox66.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox66.Size = New System.Drawing.Size(272, 61)
        Me.GroupBox66.TabIndex = 2
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "杭の応力照査"
        '
        'RadioOuryokuPtn1
        '
        Me.RadioOuryokuPtn1.AutoSize = True
        Me.RadioOuryokuPtn1.Location = New System.Drawing.Point(12, 24)
        Me.RadioOuryokuPtn1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioOuryokuPtn1.Name = "RadioOuryokuPtn1"
        Me.RadioOuryokuPtn1.Size = New System.Drawing.Size(100, 19)
        Me.RadioOuryokuPtn1.TabIndex = 0
        Me.RadioOuryokuPtn1.TabStop = True
        Me.RadioOuryokuPtn1.Text = "各断面諸元"
        Me.RadioOuryokuPtn1.UseVisualStyleBackColor = True
        '
        'RadioOuryokuPtn0
        '
        Me.RadioOuryokuPtn0.AutoSize = True
        Me.RadioOuryokuPtn0.Location = New System.Drawing.Point(149, 24)
        Me.RadioOuryokuPtn0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioOuryokuPtn0.Name = "RadioOuryokuPtn0"
        Me.RadioOuryokuPtn0.Size = New System.Drawing.Size(110, 19)
        Me.RadioOuryokuPtn0.TabIndex = 1
        Me.RadioOuryokuPtn0.TabStop = True
        Me.RadioOuryokuPtn0.Text = "最大モーメント"
        Me.RadioOuryokuPtn0.UseVisualStyleBackColor = True
        '
        'Group座屈長計算方法
        '
        Me.Group座屈長計算方法.Controls.Add(Me.RadioZakutuPtn1)
        Me.Group座屈長計算方法.Controls.Add(Me.RadioZakutuPtn0)
        Me.Group座屈長計算方法.Location = New System.Drawing.Point(846, 12)
        Me.Group座屈長計算方法.Margin = New System.Windows.Forms.Padding(4)
        Me.Group座屈長計算方法.Name = "Group座屈長計算方法"
        Me.Group座屈長計算方法.Padding = New System.Windows.Forms.Padding(4)
        Me.Group座屈長計算方法.Size = New System.Drawing.Size(200, 87)
        Me.Group座屈長計算方法.TabIndex = 5
        Me.Group座屈長計算方法.TabStop = False
        Me.Group座屈長計算方法.Text = "座屈長計算方法"
        '
        'RadioZakutuPtn1
        '
        Me.RadioZakutuPtn1.AutoSize = True
        Me.RadioZakutuPtn1.Location = New System.Drawing.Point(12, 48)
        Me.RadioZakutuPtn1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioZakutuPtn1.Name = "RadioZakutuPtn1"
        Me.RadioZakutuPtn1.Size = New System.Drawing.Size(109, 19)
        Me.RadioZakutuPtn1.TabIndex = 1
        Me.RadioZakutuPtn1.TabStop = True
        Me.RadioZakutuPtn1.Text = "突出長+1/β"
        Me.RadioZakutuPtn1.UseVisualStyleBackColor = True
        '
        'RadioZakutuPtn0
        '
        Me.RadioZakutuPtn0.AutoSize = True
        Me.RadioZakutuPtn0.Location = New System.Drawing.Point(12, 24)
        Me.RadioZakutuPtn0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioZakutuPtn0.Name = "RadioZakutuPtn0"
        Me.RadioZakutuPtn0.Size = New System.Drawing.Size(95, 19)
        Me.RadioZakutuPtn0.TabIndex = 0
        Me.RadioZakutuPtn0.TabStop = True
        Me.RadioZakutuPtn0.Text = "突出長のみ"
        Me.RadioZakutuPtn0.UseVisualStyleBackColor = True
        '
        'Group係数a
        '
        Me.Group係数a.Controls.Add(Me.Label673)
        Me.Group係数a.Controls.Add(Me.Label672)
        Me.Group係数a.Controls.Add(Me.RadioAType2)
        Me.Group係数a.Controls.Add(Me.Label183)
        Me.Group係数a.Controls.Add(Me.RadioAType1)
        Me.Group係数a.Controls.Add(Me.RadioAType0)
        Me.Group係数a.Location = New System.Drawing.Point(825, 264)
        Me.Group係数a.Margin = New System.Windows.Forms.Padding(4)
        Me.Group係数a.Name = "Group係数a"
        Me.Group係数a.Padding = New System.Windows.Forms.Padding(4)
        Me.Group係数a.Size = New System.Drawing.Size(221, 159)
        Me.Group係数a.TabIndex = 7
        Me.Group係数a.TabStop = False
        Me.Group係数a.Text = "杭の軸方向バネ定数Kvの係数a"
        '
        'Label673
        '
        Me.Label673.AutoSize = True
        Me.Label673.ForeColor = System.Drawing.Color.Blue
        Me.Label673.Location = New System.Drawing.Point(12, 136)
        Me.Label673.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label673.Name = "Label673"
        Me.Label673.Size = New System.Drawing.Size(122, 15)
        Me.Label673.TabIndex = 6
        Me.Label673.Text = "　「a=1.0」となります"
        '
        'Label672
        '
        Me.Label672.AutoSize = True
        Me.Label672.ForeColor = System.Drawing.Color.Blue
        Me.Label672.Location = New System.Drawing.Point(12, 117)
        Me.Label672.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label672.Name = "Label672"
        Me.Label672.Size = New System.Drawing.Size(185, 15)
        Me.Label672.TabIndex = 5
        Me.Label672.Text = "※矢板式では選択に関わらず"
        '
        'RadioAType2
        '
        Me.RadioAType2.AutoSize = True
        Me.RadioAType2.Location = New System.Drawing.Point(12, 72)
        Me.RadioAType2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioAType2.Name = "RadioAType2"
        Me.RadioAType2.Size = New System.Drawing.Size(141, 19)
        Me.RadioAType2.TabIndex = 4
        Me.RadioAType2.TabStop = True
        Me.RadioAType2.Text = "H29道路橋示方書"
        Me.RadioAType2.UseVisualStyleBackColor = True
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.ForeColor = System.Drawing.Color.Blue
        Me.Label183.Location = New System.Drawing.Point(12, 96)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(132, 15)
        Me.Label183.TabIndex = 3
        Me.Label183.Text = "※変位、フレームのみ"
        '
        'RadioAType1
        '
        Me.RadioAType1.AutoSize = True
        Me.RadioAType1.Location = New System.Drawing.Point(12, 48)
        Me.RadioAType1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioAType1.Name = "RadioAType1"
        Me.RadioAType1.Size = New System.Drawing.Size(141, 19)
        Me.RadioAType1.TabIndex = 1
        Me.RadioAType1.TabStop = True
        Me.RadioAType1.Text = "H24道路橋示方書"
        Me.RadioAType1.UseVisualStyleBackColor = True
        '
        'RadioAType0
        '
        Me.RadioAType0.AutoSize = True
        Me.RadioAType0.Location = New System.Drawing.Point(12, 24)
        Me.RadioAType0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioAType0.Name = "RadioAType0"
        Me.RadioAType0.Size = New System.Drawing.Size(59, 19)
        Me.RadioAType0.TabIndex = 0
        Me.RadioAType0.TabStop = True
        Me.RadioAType0.Text = "a=1.0"
        Me.RadioAType0.UseVisualStyleBackColor = True
        '
        'TabPage杭頭部
        '
        Me.TabPage杭頭部.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage杭頭部.Controls.Add(Me.Panel93)
        Me.TabPage杭頭部.Controls.Add(Me.Panel136)
        Me.TabPage杭頭部.Controls.Add(Me.Panel140)
        Me.TabPage杭頭部.Controls.Add(Me.GroupBox杭頭部検討内容安全)
        Me.TabPage杭頭部.Controls.Add(Me.Panel74)
        Me.TabPage杭頭部.Controls.Add(Me.Lbl杭頭部安全注)
        Me.TabPage杭頭部.Controls.Add(Me.GroupBox杭頭部検討内容部分)
        Me.TabPage杭頭部.Controls.Add(Me.Panel68)
        Me.TabPage杭頭部.Controls.Add(Me.Panel67)
        Me.TabPage杭頭部.Controls.Add(Me.Panel杭頭部幅)
        Me.TabPage杭頭部.Controls.Add(Me.Panel65)
        Me.TabPage杭頭部.Controls.Add(Me.Panel55)
        Me.TabPage杭頭部.Controls.Add(Me.Panel48)
        Me.TabPage杭頭部.Controls.Add(Me.Panel63)
        Me.TabPage杭頭部.Controls.Add(Me.Panel49)
        Me.TabPage杭頭部.Controls.Add(Me.Panel64)
        Me.TabPage杭頭部.Controls.Add(Me.Panel52)
        Me.TabPage杭頭部.Controls.Add(Me.Panel53)
        Me.TabPage杭頭部.Controls.Add(Me.Panel56)
        Me.TabPage杭頭部.Controls.Add(Me.Panel42)
        Me.TabPage杭頭部.Controls.Add(Me.Panel41)
        Me.TabPage杭頭部.Controls.Add(Me.Panel34)
        Me.TabPage杭頭部.Controls.Add(Me.Panel39)
        Me.TabPage杭頭部.Controls.Add(Me.Panel58)
        Me.TabPage杭頭部.Controls.Add(Me.Panel59)
        Me.TabPage杭頭部.Controls.Add(Me.Panel杭頭部行幅)
        Me.TabPage杭頭部.Controls.Add(Me.Panel62)
        Me.TabPage杭頭部.Controls.Add(Me.Pic杭頭部)
        Me.TabPage杭頭部.Controls.Add(Me.AeC_GRID杭頭部)
        Me.TabPage杭頭部.Location = New System.Drawing.Point(4, 25)
        Me.TabPage杭頭部.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage杭頭部.Name = "TabPage杭頭部"
        Me.TabPage杭頭部.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage杭頭部.Size = New System.Drawing.Size(1740, 980)
        Me.TabPage杭頭部.TabIndex = 4
        Me.TabPage杭頭部.Text = "杭頭部"
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Label526)
        Me.Panel93.Location = New System.Drawing.Point(847, 168)
        Me.Panel93.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(74, 24)
        Me.Panel93.TabIndex = 446
        '
        'Label526
        '
        Me.Label526.AutoSize = True
        Me.Label526.Location = New System.Drawing.Point(15, 4)
        Me.Label526.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(45, 15)
        Me.Label526.TabIndex = 8
        Me.Label526.Text = "5列目"
        '
        'Panel136
        '
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.Label527)
        Me.Panel136.Location = New System.Drawing.Point(920, 168)
        Me.Panel136.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(75, 24)
        Me.Panel136.TabIndex = 447
        '
        'Label527
        '
        Me.Label527.AutoSize = True
        Me.Label527.Location = New System.Drawing.Point(15, 4)
        Me.Label527.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label527.Name = "Label527"
        Me.Label527.Size = New System.Drawing.Size(45, 15)
        Me.Label527.TabIndex = 8
        Me.Label527.Text = "6列目"
        '
        'Panel140
        '
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel140.Controls.Add(Me.Label528)
        Me.Panel140.Location = New System.Drawing.Point(774, 168)
        Me.Panel140.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(74, 24)
        Me.Panel140.TabIndex = 445
        '
        'Label528
        '
        Me.Label528.AutoSize = True
        Me.Label528.Location = New System.Drawing.Point(15, 4)
        Me.Label528.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label528.Name = "Label528"
        Me.Label528.Size = New System.Drawing.Size(45, 15)
        Me.Label528.TabIndex = 8
        Me.Label528.Text = "4列目"
        '
        'GroupBox杭頭部検討内容安全
        '
        Me.GroupBox杭頭部検討内容安全.Controls.Add(Me.Label459)
        Me.GroupBox杭頭部検討内容安全.Controls.Add(Me.Label471)
        Me.GroupBox杭頭部検討内容安全.Controls.Add(Me.Chk杭頭部検討内容安全1)
        Me.GroupBox杭頭部検討内容安全.Controls.Add(Me.Chk杭頭部検討内容安全2)
        Me.GroupBox杭頭部検討内容安全.Controls.Add(Me.Chk杭頭部検討内容安全3)
        Me.GroupBox杭頭部検討内容安全.Controls.Add(Me.Chk杭頭部検討内容安全0)
        Me.GroupBox杭頭部検討内容安全.Controls.Add(Me.GroupBox方法AB)
        Me.GroupBox杭頭部検討内容安全.Location = New System.Drawing.Point(12, 10)
        Me.GroupBox杭頭部検討内容安全.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭頭部検討内容安全.Name = "GroupBox杭頭部検討内容安全"
        Me.GroupBox杭頭部検討内容安全.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭頭部検討内容安全.Size = New System.Drawing.Size(663, 150)
        Me.GroupBox杭頭部検討内容安全.TabIndex = 0
        Me.GroupBox杭頭部検討内容安全.TabStop = False
        Me.GroupBox杭頭部検討内容安全.Text = "検討内容(安全率法)"
        '
        'Label459
        '
        Me.Label459.AutoSize = True
        Me.Label459.ForeColor = System.Drawing.Color.Blue
        Me.Label459.Location = New System.Drawing.Point(273, 25)
        Me.Label459.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(92, 15)
        Me.Label459.TabIndex = 442
        Me.Label459.Text = "※鋼管杭のみ"
        '
        'Label471
        '
        Me.Label471.AutoSize = True
        Me.Label471.ForeColor = System.Drawing.Color.Blue
        Me.Label471.Location = New System.Drawing.Point(275, 73)
        Me.Label471.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label471.Name = "Label471"
        Me.Label471.Size = New System.Drawing.Size(132, 15)
        Me.Label471.TabIndex = 441
        Me.Label471.Text = "※変位、フレームのみ"
        '
        'Chk杭頭部検討内容安全1
        '
        Me.Chk杭頭部検討内容安全1.AutoSize = True
        Me.Chk杭頭部検討内容安全1.Location = New System.Drawing.Point(12, 48)
        Me.Chk杭頭部検討内容安全1.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk杭頭部検討内容安全1.Name = "Chk杭頭部検討内容安全1"
        Me.Chk杭頭部検討内容安全1.Size = New System.Drawing.Size(182, 19)
        Me.Chk杭頭部検討内容安全1.TabIndex = 1
        Me.Chk杭頭部検討内容安全1.Tag = "1"
        Me.Chk杭頭部検討内容安全1.Text = "②軸方向力に対する検討"
        Me.Chk杭頭部検討内容安全1.UseVisualStyleBackColor = True
        '
        'Chk杭頭部検討内容安全2
        '
        Me.Chk杭頭部検討内容安全2.AutoSize = True
        Me.Chk杭頭部検討内容安全2.Location = New System.Drawing.Point(12, 72)
        Me.Chk杭頭部検討内容安全2.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk杭頭部検討内容安全2.Name = "Chk杭頭部検討内容安全2"
        Me.Chk杭頭部検討内容安全2.Size = New System.Drawing.Size(207, 19)
        Me.Chk杭頭部検討内容安全2.TabIndex = 2
        Me.Chk杭頭部検討内容安全2.Tag = "2"
        Me.Chk杭頭部検討内容安全2.Text = "③杭頭モーメントに対する検討"
        Me.Chk杭頭部検討内容安全2.UseVisualStyleBackColor = True
        '
        'Chk杭頭部検討内容安全3
        '
        Me.Chk杭頭部検討内容安全3.AutoSize = True
        Me.Chk杭頭部検討内容安全3.Location = New System.Drawing.Point(12, 96)
        Me.Chk杭頭部検討内容安全3.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk杭頭部検討内容安全3.Name = "Chk杭頭部検討内容安全3"
        Me.Chk杭頭部検討内容安全3.Size = New System.Drawing.Size(225, 19)
        Me.Chk杭頭部検討内容安全3.TabIndex = 3
        Me.Chk杭頭部検討内容安全3.Tag = "3"
        Me.Chk杭頭部検討内容安全3.Text = "④水平方向の押抜せん断の検討"
        Me.Chk杭頭部検討内容安全3.UseVisualStyleBackColor = True
        '
        'Chk杭頭部検討内容安全0
        '
        Me.Chk杭頭部検討内容安全0.AutoSize = True
        Me.Chk杭頭部検討内容安全0.Location = New System.Drawing.Point(12, 24)
        Me.Chk杭頭部検討内容安全0.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk杭頭部検討内容安全0.Name = "Chk杭頭部検討内容安全0"
        Me.Chk杭頭部検討内容安全0.Size = New System.Drawing.Size(198, 19)
        Me.Chk杭頭部検討内容安全0.TabIndex = 0
        Me.Chk杭頭部検討内容安全0.Tag = "0"
        Me.Chk杭頭部検討内容安全0.Text = "①押抜／引抜せん断の検討"
        Me.Chk杭頭部検討内容安全0.UseVisualStyleBackColor = True
        '
        'GroupBox方法AB
        '
        Me.GroupBox方法AB.Controls.Add(Me.Button8)
        Me.GroupBox方法AB.Controls.Add(Me.Radio杭頭部方法B)
        Me.GroupBox方法AB.Controls.Add(Me.Radio杭頭部方法A)
        Me.GroupBox方法AB.Location = New System.Drawing.Point(415, 19)
        Me.GroupBox方法AB.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox方法AB.Name = "GroupBox方法AB"
        Me.GroupBox方法AB.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox方法AB.Size = New System.Drawing.Size(196, 116)
        Me.GroupBox方法AB.TabIndex = 4
        Me.GroupBox方法AB.TabStop = False
        Me.GroupBox方法AB.Text = "杭頭部の結合方法"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(15, 76)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(124, 24)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "方法B詳細"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Radio杭頭部方法B
        '
        Me.Radio杭頭部方法B.AutoSize = True
        Me.Radio杭頭部方法B.Location = New System.Drawing.Point(8, 49)
        Me.Radio杭頭部方法B.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio杭頭部方法B.Name = "Radio杭頭部方法B"
        Me.Radio杭頭部方法B.Size = New System.Drawing.Size(65, 19)
        Me.Radio杭頭部方法B.TabIndex = 1
        Me.Radio杭頭部方法B.TabStop = True
        Me.Radio杭頭部方法B.Text = "方法B"
        Me.Radio杭頭部方法B.UseVisualStyleBackColor = True
        '
        'Radio杭頭部方法A
        '
        Me.Radio杭頭部方法A.AutoSize = True
        Me.Radio杭頭部方法A.Location = New System.Drawing.Point(8, 24)
        Me.Radio杭頭部方法A.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio杭頭部方法A.Name = "Radio杭頭部方法A"
        Me.Radio杭頭部方法A.Size = New System.Drawing.Size(64, 19)
        Me.Radio杭頭部方法A.TabIndex = 0
        Me.Radio杭頭部方法A.TabStop = True
        Me.Radio杭頭部方法A.Text = "方法A"
        Me.Radio杭頭部方法A.UseVisualStyleBackColor = True
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label472)
        Me.Panel74.Location = New System.Drawing.Point(312, 306)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(27, 93)
        Me.Panel74.TabIndex = 444
        '
        'Label472
        '
        Me.Label472.Location = New System.Drawing.Point(3, 32)
        Me.Label472.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label472.Name = "Label472"
        Me.Label472.Size = New System.Drawing.Size(24, 44)
        Me.Label472.TabIndex = 7
        Me.Label472.Text = "鉄筋"
        '
        'Lbl杭頭部安全注
        '
        Me.Lbl杭頭部安全注.AutoSize = True
        Me.Lbl杭頭部安全注.ForeColor = System.Drawing.Color.Blue
        Me.Lbl杭頭部安全注.Location = New System.Drawing.Point(328, 498)
        Me.Lbl杭頭部安全注.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl杭頭部安全注.Name = "Lbl杭頭部安全注"
        Me.Lbl杭頭部安全注.Size = New System.Drawing.Size(360, 15)
        Me.Lbl杭頭部安全注.TabIndex = 443
        Me.Lbl杭頭部安全注.Text = "※h,gが0の列は水平方向の押抜せん断の検討を省略します"
        '
        'GroupBox杭頭部検討内容部分
        '
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.GroupBox61)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.GroupBox57)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.GroupBox24)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Label470)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Label473)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Label20)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Chk杭頭部検討内容部分1)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Txt杭頭部部材係数3)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Chk杭頭部検討内容部分2)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Txt杭頭部部材係数1)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Txt杭頭部部材係数2)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Chk杭頭部検討内容部分3)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Chk杭頭部検討内容部分0)
        Me.GroupBox杭頭部検討内容部分.Controls.Add(Me.Txt杭頭部部材係数0)
        Me.GroupBox杭頭部検討内容部分.Location = New System.Drawing.Point(686, 10)
        Me.GroupBox杭頭部検討内容部分.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭頭部検討内容部分.Name = "GroupBox杭頭部検討内容部分"
        Me.GroupBox杭頭部検討内容部分.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭頭部検討内容部分.Size = New System.Drawing.Size(792, 150)
        Me.GroupBox杭頭部検討内容部分.TabIndex = 1
        Me.GroupBox杭頭部検討内容部分.TabStop = False
        Me.GroupBox杭頭部検討内容部分.Text = "検討内容(部分係数法)"
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.Txt杭頭部構造物係数2)
        Me.GroupBox61.Controls.Add(Me.Txt杭頭部構造物係数1)
        Me.GroupBox61.Controls.Add(Me.Label478)
        Me.GroupBox61.Controls.Add(Me.Label477)
        Me.GroupBox61.Controls.Add(Me.Label476)
        Me.GroupBox61.Controls.Add(Me.Txt杭頭部構造物係数0)
        Me.GroupBox61.Location = New System.Drawing.Point(615, 16)
        Me.GroupBox61.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Size = New System.Drawing.Size(157, 70)
        Me.GroupBox61.TabIndex = 11
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "構造物係数γi"
        '
        'Txt杭頭部構造物係数2
        '
        Me.Txt杭頭部構造物係数2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭頭部構造物係数2.Location = New System.Drawing.Point(107, 38)
        Me.Txt杭頭部構造物係数2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭頭部構造物係数2.Name = "Txt杭頭部構造物係数2"
        Me.Txt杭頭部構造物係数2.Size = New System.Drawing.Size(39, 22)
        Me.Txt杭頭部構造物係数2.TabIndex = 5
        Me.Txt杭頭部構造物係数2.Text = "1.0"
        '
        'Txt杭頭部構造物係数1
        '
        Me.Txt杭頭部構造物係数1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭頭部構造物係数1.Location = New System.Drawing.Point(59, 38)
        Me.Txt杭頭部構造物係数1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭頭部構造物係数1.Name = "Txt杭頭部構造物係数1"
        Me.Txt杭頭部構造物係数1.Size = New System.Drawing.Size(39, 22)
        Me.Txt杭頭部構造物係数1.TabIndex = 3
        Me.Txt杭頭部構造物係数1.Text = "1.0"
        '
        'Label478
        '
        Me.Label478.AutoSize = True
        Me.Label478.Location = New System.Drawing.Point(111, 19)
        Me.Label478.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label478.Name = "Label478"
        Me.Label478.Size = New System.Drawing.Size(37, 15)
        Me.Label478.TabIndex = 4
        Me.Label478.Text = "異常"
        '
        'Label477
        '
        Me.Label477.AutoSize = True
        Me.Label477.Location = New System.Drawing.Point(60, 19)
        Me.Label477.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label477.Name = "Label477"
        Me.Label477.Size = New System.Drawing.Size(37, 15)
        Me.Label477.TabIndex = 2
        Me.Label477.Text = "地震"
        '
        'Label476
        '
        Me.Label476.AutoSize = True
        Me.Label476.Location = New System.Drawing.Point(8, 19)
        Me.Label476.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label476.Name = "Label476"
        Me.Label476.Size = New System.Drawing.Size(37, 15)
        Me.Label476.TabIndex = 0
    End Sub
End Class
