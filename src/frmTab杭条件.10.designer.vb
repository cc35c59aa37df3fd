Partial Class frmTab杭条件
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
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
        Me.Lbl選択状態.Text = "選択状態"
        '
        'Btn土質状態Copy
        '
        Me.Btn土質状態Copy.Location = New System.Drawing.Point(8, 258)
        Me.Btn土質状態Copy.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn土質状態Copy.Name = "Btn土質状態Copy"
        Me.Btn土質状態Copy.Size = New System.Drawing.Size(186, 30)
        Me.Btn土質状態Copy.TabIndex = 7
        Me.Btn土質状態Copy.Text = "他の状態にコピー"
        Me.Btn土質状態Copy.UseVisualStyleBackColor = True
        '
        'RadioDositu1
        '
        Me.RadioDositu1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDositu1.Checked = True
        Me.RadioDositu1.Location = New System.Drawing.Point(8, 49)
        Me.RadioDositu1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDositu1.Name = "RadioDositu1"
        Me.RadioDositu1.Size = New System.Drawing.Size(86, 30)
        Me.RadioDositu1.TabIndex = 0
        Me.RadioDositu1.TabStop = True
        Me.RadioDositu1.Tag = "0"
        Me.RadioDositu1.Text = "1列目"
        Me.RadioDositu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDositu1, "1列目の土質条件を表示")
        Me.RadioDositu1.UseVisualStyleBackColor = True
        '
        'TxtCo基準高
        '
        Me.TxtCo基準高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtCo基準高.Location = New System.Drawing.Point(123, 394)
        Me.TxtCo基準高.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCo基準高.Name = "TxtCo基準高"
        Me.TxtCo基準高.Size = New System.Drawing.Size(70, 22)
        Me.TxtCo基準高.TabIndex = 11
        Me.TxtCo基準高.Text = "9999.999"
        Me.TxtCo基準高.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn土質AllCopy
        '
        Me.Btn土質AllCopy.Location = New System.Drawing.Point(8, 296)
        Me.Btn土質AllCopy.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn土質AllCopy.Name = "Btn土質AllCopy"
        Me.Btn土質AllCopy.Size = New System.Drawing.Size(186, 30)
        Me.Btn土質AllCopy.TabIndex = 6
        Me.Btn土質AllCopy.Text = "すべてコピー"
        Me.Btn土質AllCopy.UseVisualStyleBackColor = True
        '
        'RadioDositu2
        '
        Me.RadioDositu2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDositu2.Location = New System.Drawing.Point(8, 82)
        Me.RadioDositu2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDositu2.Name = "RadioDositu2"
        Me.RadioDositu2.Size = New System.Drawing.Size(85, 30)
        Me.RadioDositu2.TabIndex = 1
        Me.RadioDositu2.Tag = "1"
        Me.RadioDositu2.Text = "2列目"
        Me.RadioDositu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDositu2, "2列目の土質条件を表示")
        Me.RadioDositu2.UseVisualStyleBackColor = True
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(5, 397)
        Me.Label314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(118, 15)
        Me.Label314.TabIndex = 10
        Me.Label314.Text = "粘着力基準高(m)"
        '
        'RadioDositu3
        '
        Me.RadioDositu3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDositu3.Location = New System.Drawing.Point(8, 115)
        Me.RadioDositu3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDositu3.Name = "RadioDositu3"
        Me.RadioDositu3.Size = New System.Drawing.Size(85, 30)
        Me.RadioDositu3.TabIndex = 2
        Me.RadioDositu3.Tag = "2"
        Me.RadioDositu3.Text = "3列目"
        Me.RadioDositu3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDositu3, "3列目の土質条件を表示")
        Me.RadioDositu3.UseVisualStyleBackColor = True
        '
        'AeC_GRID土層
        '
        Me.AeC_GRID土層.AEC_Cell_Col_Flg = True
        Me.AeC_GRID土層.AEC_Cell_EditFlg = True
        Me.AeC_GRID土層.AEC_Cell_MAX_Value = 0R
        Me.AeC_GRID土層.AEC_Cell_MIN_Value = 0R
        Me.AeC_GRID土層.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID土層.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID土層.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID土層.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID土層.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID土層.AEC_EnterFlg = False
        Me.AeC_GRID土層.AEC_GridName = ""
        Me.AeC_GRID土層.AEC_Gyo_CFlg = False
        Me.AeC_GRID土層.AEC_Gyo_Nmax = 0
        Me.AeC_GRID土層.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID土層.AEC_HelpMsgFlag = False
        Me.AeC_GRID土層.Aec_Img_Click_Flg = True
        Me.AeC_GRID土層.AEC_Img_Enb_Change = 0
        Me.AeC_GRID土層.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID土層.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID土層.AEC_LineMenuFlag = False
        Me.AeC_GRID土層.AEC_LineNoFlag = False
        Me.AeC_GRID土層.AEC_ReadOnly_Flg = False
        Me.AeC_GRID土層.AEC_RowCount = 0
        Me.AeC_GRID土層.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID土層.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID土層.AllowUserToAddRows = False
        Me.AeC_GRID土層.AllowUserToDeleteRows = False
        Me.AeC_GRID土層.AllowUserToResizeColumns = False
        Me.AeC_GRID土層.AllowUserToResizeRows = False
        Me.AeC_GRID土層.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID土層.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID土層.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID土層.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID土層.Location = New System.Drawing.Point(201, 17)
        Me.AeC_GRID土層.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID土層.Name = "AeC_GRID土層"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID土層.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID土層.RowHeadersWidth = 62
        Me.AeC_GRID土層.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID土層.RowTemplate.Height = 18
        Me.AeC_GRID土層.ShowCellToolTips = False
        Me.AeC_GRID土層.Size = New System.Drawing.Size(624, 359)
        Me.AeC_GRID土層.TabIndex = 8
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.RadioDosituJo2)
        Me.Panel22.Controls.Add(Me.RadioDosituJo1)
        Me.Panel22.Controls.Add(Me.RadioDosituJo0)
        Me.Panel22.Location = New System.Drawing.Point(102, 39)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(92, 214)
        Me.Panel22.TabIndex = 157
        '
        'RadioDosituJo2
        '
        Me.RadioDosituJo2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDosituJo2.Location = New System.Drawing.Point(4, 142)
        Me.RadioDosituJo2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDosituJo2.Name = "RadioDosituJo2"
        Me.RadioDosituJo2.Size = New System.Drawing.Size(84, 63)
        Me.RadioDosituJo2.TabIndex = 158
        Me.RadioDosituJo2.Tag = "2"
        Me.RadioDosituJo2.Text = "異常時"
        Me.RadioDosituJo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioDosituJo2.UseVisualStyleBackColor = True
        '
        'RadioDosituJo1
        '
        Me.RadioDosituJo1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDosituJo1.Location = New System.Drawing.Point(4, 76)
        Me.RadioDosituJo1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDosituJo1.Name = "RadioDosituJo1"
        Me.RadioDosituJo1.Size = New System.Drawing.Size(84, 63)
        Me.RadioDosituJo1.TabIndex = 157
        Me.RadioDosituJo1.Tag = "1"
        Me.RadioDosituJo1.Text = "地震時"
        Me.RadioDosituJo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioDosituJo1.UseVisualStyleBackColor = True
        '
        'RadioDosituJo0
        '
        Me.RadioDosituJo0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDosituJo0.Checked = True
        Me.RadioDosituJo0.Location = New System.Drawing.Point(4, 10)
        Me.RadioDosituJo0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDosituJo0.Name = "RadioDosituJo0"
        Me.RadioDosituJo0.Size = New System.Drawing.Size(84, 63)
        Me.RadioDosituJo0.TabIndex = 156
        Me.RadioDosituJo0.TabStop = True
        Me.RadioDosituJo0.Tag = "0"
        Me.RadioDosituJo0.Text = "常時"
        Me.RadioDosituJo0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioDosituJo0.UseVisualStyleBackColor = True
        '
        'Gpb_gm0603
        '
        Me.Gpb_gm0603.Controls.Add(Me.Label444)
        Me.Gpb_gm0603.Controls.Add(Me.Label315)
        Me.Gpb_gm0603.Controls.Add(Me.Label324)
        Me.Gpb_gm0603.Controls.Add(Me.Label326)
        Me.Gpb_gm0603.Controls.Add(Me.Label331)
        Me.Gpb_gm0603.Controls.Add(Me.Label333)
        Me.Gpb_gm0603.Controls.Add(Me.Label334)
        Me.Gpb_gm0603.Controls.Add(Me.Label335)
        Me.Gpb_gm0603.ForeColor = System.Drawing.Color.Blue
        Me.Gpb_gm0603.Location = New System.Drawing.Point(8, 444)
        Me.Gpb_gm0603.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0603.Name = "Gpb_gm0603"
        Me.Gpb_gm0603.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm0603.Size = New System.Drawing.Size(249, 121)
        Me.Gpb_gm0603.TabIndex = 1
        Me.Gpb_gm0603.TabStop = False
        Me.Gpb_gm0603.Text = "Khの計算方法"
        '
        'Label444
        '
        Me.Label444.AutoSize = True
        Me.Label444.ForeColor = System.Drawing.Color.Blue
        Me.Label444.Location = New System.Drawing.Point(10, 98)
        Me.Label444.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label444.Name = "Label444"
        Me.Label444.Size = New System.Drawing.Size(202, 15)
        Me.Label444.TabIndex = 12
        Me.Label444.Text = "※6選択時N値入力なら2を使用"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(131, 42)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(115, 15)
        Me.Label315.TabIndex = 11
        Me.Label315.Text = "6：粘性土qu→Kh"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(131, 60)
        Me.Label324.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(68, 15)
        Me.Label324.TabIndex = 8
        Me.Label324.Text = "7：相関式"
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(131, 24)
        Me.Label326.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(116, 15)
        Me.Label326.TabIndex = 6
        Me.Label326.Text = "5：道示E0値→Kh"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(11, 78)
        Me.Label331.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(110, 15)
        Me.Label331.TabIndex = 4
        Me.Label331.Text = "4：道示N値→Kh"
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(11, 60)
        Me.Label333.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(80, 15)
        Me.Label333.TabIndex = 2
        Me.Label333.Text = "3：横山の図"
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(11, 42)
        Me.Label334.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(65, 15)
        Me.Label334.TabIndex = 1
        Me.Label334.Text = "2：1500N"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(11, 24)
        Me.Label335.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(68, 15)
        Me.Label335.TabIndex = 0
        Me.Label335.Text = "1：入力値"
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.txtAlfa52)
        Me.GroupBox63.Controls.Add(Me.txtAlfa51)
        Me.GroupBox63.Controls.Add(Me.txtAlfa42)
        Me.GroupBox63.Controls.Add(Me.txtAlfa41)
        Me.GroupBox63.Controls.Add(Me.Label581)
        Me.GroupBox63.Controls.Add(Me.Label583)
        Me.GroupBox63.Controls.Add(Me.Label591)
        Me.GroupBox63.Controls.Add(Me.txtAlfa50)
        Me.GroupBox63.Controls.Add(Me.Label596)
        Me.GroupBox63.Controls.Add(Me.txtAlfa40)
        Me.GroupBox63.Controls.Add(Me.Label597)
        Me.GroupBox63.Location = New System.Drawing.Point(787, 443)
        Me.GroupBox63.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox63.Size = New System.Drawing.Size(289, 85)
        Me.GroupBox63.TabIndex = 4
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "Khの換算係数α"
        '
        'txtAlfa52
        '
        Me.txtAlfa52.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAlfa52.Location = New System.Drawing.Point(231, 54)
        Me.txtAlfa52.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAlfa52.Name = "txtAlfa52"
        Me.txtAlfa52.Size = New System.Drawing.Size(50, 22)
        Me.txtAlfa52.TabIndex = 5
        '
        'txtAlfa51
        '
        Me.txtAlfa51.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAlfa51.Location = New System.Drawing.Point(178, 54)
        Me.txtAlfa51.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAlfa51.Name = "txtAlfa51"
        Me.txtAlfa51.Size = New System.Drawing.Size(50, 22)
        Me.txtAlfa51.TabIndex = 4
        '
        'txtAlfa42
        '
        Me.txtAlfa42.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAlfa42.Location = New System.Drawing.Point(231, 29)
        Me.txtAlfa42.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAlfa42.Name = "txtAlfa42"
        Me.txtAlfa42.Size = New System.Drawing.Size(50, 22)
        Me.txtAlfa42.TabIndex = 2
        '
        'txtAlfa41
        '
        Me.txtAlfa41.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAlfa41.Location = New System.Drawing.Point(178, 29)
        Me.txtAlfa41.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAlfa41.Name = "txtAlfa41"
        Me.txtAlfa41.Size = New System.Drawing.Size(50, 22)
        Me.txtAlfa41.TabIndex = 1
        '
        'Label581
        '
        Me.Label581.AutoSize = True
        Me.Label581.Location = New System.Drawing.Point(229, 12)
        Me.Label581.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(52, 15)
        Me.Label581.TabIndex = 24
        Me.Label581.Text = "異常時"
        '
        'Label583
        '
        Me.Label583.AutoSize = True
        Me.Label583.Location = New System.Drawing.Point(177, 12)
        Me.Label583.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(52, 15)
        Me.Label583.TabIndex = 23
        Me.Label583.Text = "地震時"
        '
        'Label591
        '
        Me.Label591.AutoSize = True
        Me.Label591.Location = New System.Drawing.Point(131, 12)
        Me.Label591.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label591.Name = "Label591"
        Me.Label591.Size = New System.Drawing.Size(37, 15)
        Me.Label591.TabIndex = 22
        Me.Label591.Text = "常時"
        '
        'txtAlfa50
        '
        Me.txtAlfa50.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAlfa50.Location = New System.Drawing.Point(126, 54)
        Me.txtAlfa50.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAlfa50.Name = "txtAlfa50"
        Me.txtAlfa50.Size = New System.Drawing.Size(50, 22)
        Me.txtAlfa50.TabIndex = 3
        '
        'Label596
        '
        Me.Label596.AutoSize = True
        Me.Label596.Location = New System.Drawing.Point(8, 57)
        Me.Label596.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label596.Name = "Label596"
        Me.Label596.Size = New System.Drawing.Size(116, 15)
        Me.Label596.TabIndex = 16
        Me.Label596.Text = "5：道示E0値→Kh"
        '
        'txtAlfa40
        '
        Me.txtAlfa40.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAlfa40.Location = New System.Drawing.Point(126, 29)
        Me.txtAlfa40.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAlfa40.Name = "txtAlfa40"
        Me.txtAlfa40.Size = New System.Drawing.Size(50, 22)
        Me.txtAlfa40.TabIndex = 0
        '
        'Label597
        '
        Me.Label597.AutoSize = True
        Me.Label597.Location = New System.Drawing.Point(8, 34)
        Me.Label597.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label597.Name = "Label597"
        Me.Label597.Size = New System.Drawing.Size(110, 15)
        Me.Label597.TabIndex = 14
        Me.Label597.Text = "4：道示N値→Kh"
        '
        'GroupC型Kc
        '
        Me.GroupC型Kc.Controls.Add(Me.Label327)
        Me.GroupC型Kc.Controls.Add(Me.txtKcInput1)
        Me.GroupC型Kc.Controls.Add(Me.RadioKcPtn1)
        Me.GroupC型Kc.Controls.Add(Me.txtKcInput0)
        Me.GroupC型Kc.Controls.Add(Me.RadioKcPtn0)
        Me.GroupC型Kc.Location = New System.Drawing.Point(265, 443)
        Me.GroupC型Kc.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupC型Kc.Name = "GroupC型Kc"
        Me.GroupC型Kc.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupC型Kc.Size = New System.Drawing.Size(227, 76)
        Me.GroupC型Kc.TabIndex = 2
        Me.GroupC型Kc.TabStop = False
        Me.GroupC型Kc.Text = "Kc(kN/m^2.5)※C型地盤のみ"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(137, 50)
        Me.Label327.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(32, 15)
        Me.Label327.TabIndex = 73
        Me.Label327.Text = "N値"
        '
        'txtKcInput1
        '
        Me.txtKcInput1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKcInput1.Location = New System.Drawing.Point(170, 47)
        Me.txtKcInput1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKcInput1.Name = "txtKcInput1"
        Me.txtKcInput1.Size = New System.Drawing.Size(50, 22)
        Me.txtKcInput1.TabIndex = 58
        '
        'RadioKcPtn1
        '
        Me.RadioKcPtn1.AutoSize = True
        Me.RadioKcPtn1.Location = New System.Drawing.Point(12, 48)
        Me.RadioKcPtn1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKcPtn1.Name = "RadioKcPtn1"
        Me.RadioKcPtn1.Size = New System.Drawing.Size(125, 19)
        Me.RadioKcPtn1.TabIndex = 57
        Me.RadioKcPtn1.TabStop = True
        Me.RadioKcPtn1.Text = "Kc=540N^0.648"
        Me.RadioKcPtn1.UseVisualStyleBackColor = True
        '
        'txtKcInput0
        '
        Me.txtKcInput0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKcInput0.Location = New System.Drawing.Point(170, 23)
        Me.txtKcInput0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKcInput0.Name = "txtKcInput0"
        Me.txtKcInput0.Size = New System.Drawing.Size(50, 22)
        Me.txtKcInput0.TabIndex = 4
        Me.txtKcInput0.Text = "999.9"
        '
        'RadioKcPtn0
        '
        Me.RadioKcPtn0.AutoSize = True
        Me.RadioKcPtn0.Location = New System.Drawing.Point(12, 24)
        Me.RadioKcPtn0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKcPtn0.Name = "RadioKcPtn0"
        Me.RadioKcPtn0.Size = New System.Drawing.Size(70, 19)
        Me.RadioKcPtn0.TabIndex = 0
        Me.RadioKcPtn0.TabStop = True
        Me.RadioKcPtn0.Text = "入力値"
        Me.RadioKcPtn0.UseVisualStyleBackColor = True
        '
        'TabPage計算条件
        '
        Me.TabPage計算条件.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage計算条件.Controls.Add(Me.GroupBox77)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox8)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox5)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox68)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox67)
        Me.TabPage計算条件.Controls.Add(Me.Group打設工法)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox66)
        Me.TabPage計算条件.Controls.Add(Me.Group座屈長計算方法)
        Me.TabPage計算条件.Controls.Add(Me.Group係数a)
        Me.TabPage計算条件.Location = New System.Drawing.Point(4, 25)
        Me.TabPage計算条件.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage計算条件.Name = "TabPage計算条件"
        Me.TabPage計算条件.Size = New System.Drawing.Size(1740, 980)
        Me.TabPage計算条件.TabIndex = 3
        Me.TabPage計算条件.Text = "計算条件"
        '
        'GroupBox77
        '
        Me.GroupBox77.Controls.Add(Me.Label624)
        Me.GroupBox77.Controls.Add(Me.Label107)
        Me.GroupBox77.Controls.Add(Me.RadioTugiMmax2Sw1)
        Me.GroupBox77.Controls.Add(Me.RadioTugiMmax2Sw0)
        Me.GroupBox77.Location = New System.Drawing.Point(621, 113)
        Me.GroupBox77.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox77.Size = New System.Drawing.Size(204, 97)
        Me.GroupBox77.TabIndex = 4
        Me.GroupBox77.TabStop = False
        Me.GroupBox77.Text = "継手位置≧1/2Mmaxの検討"
        '
        'Label624
        '
        Me.Label624.AutoSize = True
        Me.Label624.ForeColor = System.Drawing.Color.Blue
        Me.Label624.Location = New System.Drawing.Point(12, 72)
        Me.Label624.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label624.Name = "Label624"
        Me.Label624.Size = New System.Drawing.Size(167, 15)
        Me.Label624.TabIndex = 453
        Me.Label624.Text = "※仮想固定点法では無効"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ForeColor = System.Drawing.Color.Blue
        Me.Label107.Location = New System.Drawing.Point(12, 48)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(132, 15)
        Me.Label107.TabIndex = 4
        Me.Label107.Text = "※変位、フレームのみ"
        '
        'RadioTugiMmax2Sw1
        '
        Me.RadioTugiMmax2Sw1.AutoSize = True
        Me.RadioTugiMmax2Sw1.Location = New System.Drawing.Point(108, 24)
        Me.RadioTugiMmax2Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTugiMmax2Sw1.Name = "RadioTugiMmax2Sw1"
        Me.RadioTugiMmax2Sw1.Size = New System.Drawing.Size(49, 19)
        Me.RadioTugiMmax2Sw1.TabIndex = 1
        Me.RadioTugiMmax2Sw1.TabStop = True
        Me.RadioTugiMmax2Sw1.Text = "する"
        Me.RadioTugiMmax2Sw1.UseVisualStyleBackColor = True
        '
        'RadioTugiMmax2Sw0
        '
        Me.RadioTugiMmax2Sw0.AutoSize = True
        Me.RadioTugiMmax2Sw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioTugiMmax2Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTugiMmax2Sw0.Name = "RadioTugiMmax2Sw0"
        Me.RadioTugiMmax2Sw0.Size = New System.Drawing.Size(61, 19)
        Me.RadioTugiMmax2Sw0.TabIndex = 0
        Me.RadioTugiMmax2Sw0.TabStop = True
        Me.RadioTugiMmax2Sw0.Text = "しない"
        Me.RadioTugiMmax2Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label171)
        Me.GroupBox8.Controls.Add(Me.TxtNeireX_Neire)
        Me.GroupBox8.Controls.Add(Me.TxtNeireX_Tugite)
        Me.GroupBox8.Controls.Add(Me.Label384)
        Me.GroupBox8.Controls.Add(Me.Label167)
        Me.GroupBox8.Controls.Add(Me.Label170)
        Me.GroupBox8.Controls.Add(Me.Label385)
        Me.GroupBox8.Location = New System.Drawing.Point(333, 12)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(272, 125)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "根入れ長の算定式中のX"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.ForeColor = System.Drawing.Color.Blue
        Me.Label171.Location = New System.Drawing.Point(152, 96)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(97, 15)
        Me.Label171.TabIndex = 6
        Me.Label171.Text = "※検討なしは0"
        '
        'TxtNeireX_Neire
        '
        Me.TxtNeireX_Neire.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNeireX_Neire.Location = New System.Drawing.Point(146, 21)
        Me.TxtNeireX_Neire.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNeireX_Neire.Name = "TxtNeireX_Neire"
        Me.TxtNeireX_Neire.Size = New System.Drawing.Size(100, 22)
        Me.TxtNeireX_Neire.TabIndex = 1
        '
        'TxtNeireX_Tugite
        '
        Me.TxtNeireX_Tugite.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNeireX_Tugite.Location = New System.Drawing.Point(146, 65)
        Me.TxtNeireX_Tugite.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNeireX_Tugite.Name = "TxtNeireX_Tugite"
        Me.TxtNeireX_Tugite.Size = New System.Drawing.Size(100, 22)
        Me.TxtNeireX_Tugite.TabIndex = 3
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Location = New System.Drawing.Point(12, 24)
        Me.Label384.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(95, 15)
        Me.Label384.TabIndex = 0
        Me.Label384.Text = "根入れ長計算"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.ForeColor = System.Drawing.Color.Blue
        Me.Label167.Location = New System.Drawing.Point(12, 96)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(132, 15)
        Me.Label167.TabIndex = 4
        Me.Label167.Text = "※変位、フレームのみ"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.ForeColor = System.Drawing.Color.Blue
        Me.Label170.Location = New System.Drawing.Point(12, 48)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(175, 15)
        Me.Label170.TabIndex = 5
        Me.Label170.Text = "※変位、フレーム、チャンのみ"
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(12, 72)
        Me.Label385.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(97, 15)
        Me.Label385.TabIndex = 1
        Me.Label385.Text = "継手位置計算"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label184)
        Me.GroupBox5.Controls.Add(Me.Label166)
        Me.GroupBox5.Controls.Add(Me.Label165)
        Me.GroupBox5.Controls.Add(Me.TxtQPitch)
        Me.GroupBox5.Location = New System.Drawing.Point(846, 113)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(200, 129)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "動水圧検討時のQの"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "の分割ピッチ"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.ForeColor = System.Drawing.Color.Blue
        Me.Label184.Location = New System.Drawing.Point(15, 93)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(149, 15)
        Me.Label184.TabIndex = 5
        Me.Label184.Text = "※チャン、C型、S型のみ"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(123, 43)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(18, 15)
        Me.Label166.TabIndex = 4
        Me.Label166.Text = "m"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.ForeColor = System.Drawing.Color.Blue
        Me.Label165.Location = New System.Drawing.Point(15, 69)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(139, 15)
        Me.Label165.TabIndex = 3
        Me.Label165.Text = "※分割なしの場合は0"
        '
        'TxtQPitch
        '
        Me.TxtQPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtQPitch.Location = New System.Drawing.Point(18, 40)
        Me.TxtQPitch.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtQPitch.Name = "TxtQPitch"
        Me.TxtQPitch.Size = New System.Drawing.Size(97, 22)
        Me.TxtQPitch.TabIndex = 0
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.Label2)
        Me.GroupBox68.Controls.Add(Me.Pnl断面力算出位置6)
        Me.GroupBox68.Controls.Add(Me.Pnl断面力算出位置5)
        Me.GroupBox68.Controls.Add(Me.Pnl断面力算出位置4)
        Me.GroupBox68.Controls.Add(Me.Label36)
        Me.GroupBox68.Controls.Add(Me.Pnl断面力算出位置3)
        Me.GroupBox68.Controls.Add(Me.Pnl断面力算出位置2)
        Me.GroupBox68.Controls.Add(Me.Pnl断面力算出位置1)
        Me.GroupBox68.Location = New System.Drawing.Point(12, 210)
        Me.GroupBox68.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Size = New System.Drawing.Size(803, 358)
        Me.GroupBox68.TabIndex = 8
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "断面力算出位置(m)－入力値"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(156, 334)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 15)
        Me.Label2.TabIndex = 452
        Me.Label2.Text = "※仮想固定点法では無効となります"
        '
        'Pnl断面力算出位置6
        '
        Me.Pnl断面力算出位置6.Controls.Add(Me.Panel97)
        Me.Pnl断面力算出位置6.Controls.Add(Me.AeC_GRID断面力算出位置6)
        Me.Pnl断面力算出位置6.Controls.Add(Me.Panel98)
        Me.Pnl断面力算出位置6.Controls.Add(Me.Panel134)
        Me.Pnl断面力算出位置6.Location = New System.Drawing.Point(665, 22)
        Me.Pnl断面力算出位置6.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl断面力算出位置6.Name = "Pnl断面力算出位置6"
        Me.Pnl断面力算出位置6.Size = New System.Drawing.Size(128, 308)
        Me.Pnl断面力算出位置6.TabIndex = 5
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Label514)
        Me.Panel97.Location = New System.Drawing.Point(4, 4)
        Me.Panel97.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(119, 24)
        Me.Panel97.TabIndex = 448
        '
        'Label514
        '
        Me.Label514.AutoSize = True
        Me.Label514.Location = New System.Drawing.Point(37, 2)
        Me.Label514.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(45, 15)
        Me.Label514.TabIndex = 12
        Me.Label514.Text = "6列目"
        '
        'AeC_GRID断面力算出位置6
        '
        Me.AeC_GRID断面力算出位置6.AEC_Cell_Col_Flg = True
        Me.AeC_GRID断面力算出位置6.AEC_Cell_EditFlg = True
        Me.AeC_GRID断面力算出位置6.AEC_Cell_MAX_Value = 0R
        Me.AeC_GRID断面力算出位置6.AEC_Cell_MIN_Value = 0R
        Me.AeC_GRID断面力算出位置6.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID断面力算出位置6.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID断面力算出位置6.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID断面力算出位置6.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID断面力算出位置6.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID断面力算出位置6.AEC_EnterFlg = False
        Me.AeC_GRID断面力算出位置6.AEC_GridName = ""
        Me.AeC_GRID断面力算出位置6.AEC_Gyo_CFlg = False
        Me.AeC_GRID断面力算出位置6.AEC_Gyo_Nmax = 0
        Me.AeC_GRID断面力算出位置6.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID断面力算出位置6.AEC_HelpMsgFlag = False
        Me.AeC_GRID断面力算出位置6.Aec_Img_Click_Flg = True
        Me.AeC_GRID断面力算出位置6.AEC_Img_Enb_Change = 0
        Me.AeC_GRID断面力算出位置6.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID断面力算出位置6.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID断面力算出位置6.AEC_LineMenuFlag = False
        Me.AeC_GRID断面力算出位置6.AEC_LineNoFlag = False
        Me.AeC_GRID断面力算出位置6.AEC_ReadOnly_Flg = False
        Me.AeC_GRID断面力算出位置6.AEC_RowCount = 0
        Me.AeC_GRID断面力算出位置6.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID断面力算出位置6.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID断面力算出位置6.AllowUserToAddRows = False
        Me.AeC_GRID断面力算出位置6.AllowUserToDeleteRows = False
        Me.AeC_GRID断面力算出位置6.AllowUserToResizeColumns = False
        Me.AeC_GRID断面力算出位置6.AllowUserToResizeRows = False
        Me.AeC_GRID断面力算出位置6.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.AeC_GRID断面力算出位置6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID断面力算出位置6.DefaultCellStyle = DataGridViewCellStyle5
        Me.AeC_GRID断面力算出位置6.Location = New System.Drawing.Point(4, 50)
        Me.AeC_GRID断面力算出位置6.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID断面力算出位置6.Name = "AeC_GRID断面力算出位置6"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置6.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.AeC_GRID断面力算出位置6.RowHeadersWidth = 62
        Me.AeC_GRID断面力算出位置6.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID断面力算出位置6.RowTemplate.Height = 18
        Me.AeC_GRID断面力算出位置6.ShowCellToolTips = False
        Me.AeC_GRID断面力算出位置6.Size = New System.Drawing.Size(75, 175)
        Me.AeC_GRID断面力算出位置6.TabIndex = 0
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Label516)
        Me.Panel98.Location = New System.Drawing.Point(51, 27)
        Me.Panel98.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(72, 24)
        Me.Panel98.TabIndex = 446
        '
        'Label516
        '
        Me.Label516.AutoSize = True
        Me.Label516.Location = New System.Drawing.Point(5, 4)
        Me.Label516.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label516.Name = "Label516"
        Me.Label516.Size = New System.Drawing.Size(56, 15)
        Me.Label516.TabIndex = 12
        Me.Label516.Text = "Y(標高)"
        '
        'Panel134
        '
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.Label517)
        Me.Panel134.Location = New System.Drawing.Point(4, 27)
        Me.Panel134.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(48, 24)
        Me.Panel134.TabIndex = 445
        '
        'Label517
        '
        Me.Label517.AutoSize = True
        Me.Label517.Location = New System.Drawing.Point(3, 4)
        Me.Label517.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(25, 15)
        Me.Label517.TabIndex = 12
        Me.Label517.Text = "No"
        '
        'Pnl断面力算出位置5
        '
        Me.Pnl断面力算出位置5.Controls.Add(Me.Panel137)
        Me.Pnl断面力算出位置5.Controls.Add(Me.AeC_GRID断面力算出位置5)
        Me.Pnl断面力算出位置5.Controls.Add(Me.Panel138)
        Me.Pnl断面力算出位置5.Controls.Add(Me.Panel139)
        Me.Pnl断面力算出位置5.Location = New System.Drawing.Point(533, 22)
        Me.Pnl断面力算出位置5.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl断面力算出位置5.Name = "Pnl断面力算出位置5"
        Me.Pnl断面力算出位置5.Size = New System.Drawing.Size(128, 308)
        Me.Pnl断面力算出位置5.TabIndex = 4
        '
        'Panel137
        '
        Me.Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel137.Controls.Add(Me.Label518)
        Me.Panel137.Location = New System.Drawing.Point(4, 4)
        Me.Panel137.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(119, 24)
        Me.Panel137.TabIndex = 448
        '
        'Label518
        '
        Me.Label518.AutoSize = True
        Me.Label518.Location = New System.Drawing.Point(37, 2)
        Me.Label518.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label518.Name = "Label518"
        Me.Label518.Size = New System.Drawing.Size(45, 15)
        Me.Label518.TabIndex = 12
        Me.Label518.Text = "5列目"
        '
        'AeC_GRID断面力算出位置5
        '
        Me.AeC_GRID断面力算出位置5.AEC_Cell_Col_Flg = True
        Me.AeC_GRID断面力算出位置5.AEC_Cell_EditFlg = True
        Me.AeC_GRID断面力算出位置5.AEC_Cell_MAX_Value = 0R
        Me.AeC_GRID断面力算出位置5.AEC_Cell_MIN_Value = 0R
        Me.AeC_GRID断面力算出位置5.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID断面力算出位置5.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID断面力算出位置5.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID断面力算出位置5.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID断面力算出位置5.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID断面力算出位置5.AEC_EnterFlg = False
        Me.AeC_GRID断面力算出位置5.AEC_GridName = ""
        Me.AeC_GRID断面力算出位置5.AEC_Gyo_CFlg = False
        Me.AeC_GRID断面力算出位置5.AEC_Gyo_Nmax = 0
        Me.AeC_GRID断面力算出位置5.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID断面力算出位置5.AEC_HelpMsgFlag = False
        Me.AeC_GRID断面力算出位置5.Aec_Img_Click_Flg = True
        Me.AeC_GRID断面力算出位置5.AEC_Img_Enb_Change = 0
        Me.AeC_GRID断面力算出位置5.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID断面力算出位置5.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID断面力算出位置5.AEC_LineMenuFlag = False
        Me.AeC_GRID断面力算出位置5.AEC_LineNoFlag = False
        Me.AeC_GRID断面力算出位置5.AEC_ReadOnly_Flg = False
        Me.AeC_GRID断面力算出位置5.AEC_RowCount = 0
        Me.AeC_GRID断面力算出位置5.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID断面力算出位置5.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID断面力算出位置5.AllowUserToAddRows = False
        Me.AeC_GRID断面力算出位置5.AllowUserToDeleteRows = False
        Me.AeC_GRID断面力算出位置5.AllowUserToResizeColumns = False
        Me.AeC_GRID断面力算出位置5.AllowUserToResizeRows = False
        Me.AeC_GRID断面力算出位置5.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.AeC_GRID断面力算出位置5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID断面力算出位置5.DefaultCellStyle = DataGridViewCellStyle8
        Me.AeC_GRID断面力算出位置5.Location = New System.Drawing.Point(4, 50)
        Me.AeC_GRID断面力算出位置5.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID断面力算出位置5.Name = "AeC_GRID断面力算出位置5"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置5.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.AeC_GRID断面力算出位置5.RowHeadersWidth = 62
        Me.AeC_GRID断面力算出位置5.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID断面力算出位置5.RowTemplate.Height = 18
        Me.AeC_GRID断面力算出位置5.ShowCellToolTips = False
        Me.AeC_GRID断面力算出位置5.Size = New System.Drawing.Size(75, 175)
        Me.AeC_GRID断面力算出位置5.TabIndex = 0
        '
        'Panel138
        '
        Me.Panel138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel138.Controls.Add(Me.Label520)
        Me.Panel138.Location = New System.Drawing.Point(51, 27)
        Me.Panel138.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(72, 24)
        Me.Panel138.TabIndex = 446
        '
        'Label520
        '
        Me.Label520.AutoSize = True
        Me.Label520.Location = New System.Drawing.Point(5, 4)
        Me.Label520.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(56, 15)
        Me.Label520.TabIndex = 12
        Me.Label520.Text = "Y(標高)"
        '
        'Panel139
        '
        Me.Panel139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel139.Controls.Add(Me.Label521)
        Me.Panel139.Location = New System.Drawing.Point(4, 27)
        Me.Panel139.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(48, 24)
        Me.Panel139.TabIndex = 445
        '
        'Label521
        '
        Me.Label521.AutoSize = True
        Me.Label521.Location = New System.Drawing.Point(3, 4)
        Me.Label521.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(25, 15)
        Me.Label521.TabIndex = 12
        Me.Label521.Text = "No"
        '
        'Pnl断面力算出位置4
        '
        Me.Pnl断面力算出位置4.Controls.Add(Me.Panel141)
        Me.Pnl断面力算出位置4.Controls.Add(Me.AeC_GRID断面力算出位置4)
        Me.Pnl断面力算出位置4.Controls.Add(Me.Panel142)
        Me.Pnl断面力算出位置4.Controls.Add(Me.Panel143)
        Me.Pnl断面力算出位置4.Location = New System.Drawing.Point(402, 22)
        Me.Pnl断面力算出位置4.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl断面力算出位置4.Name = "Pnl断面力算出位置4"
        Me.Pnl断面力算出位置4.Size = New System.Drawing.Size(128, 308)
        Me.Pnl断面力算出位置4.TabIndex = 3
        '
        'Panel141
        '
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.Label522)
        Me.Panel141.Location = New System.Drawing.Point(4, 4)
        Me.Panel141.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(119, 24)
        Me.Panel141.TabIndex = 448
        '
        'Label522
        '
        Me.Label522.AutoSize = True
        Me.Label522.Location = New System.Drawing.Point(37, 2)
        Me.Label522.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(45, 15)
        Me.Label522.TabIndex = 12
        Me.Label522.Text = "4列目"
        '
        'AeC_GRID断面力算出位置4
        '
        Me.AeC_GRID断面力算出位置4.AEC_Cell_Col_Flg = True
        Me.AeC_GRID断面力算出位置4.AEC_Cell_EditFlg = True
        Me.AeC_GRID断面力算出位置4.AEC_Cell_MAX_Value = 0R
        Me.AeC_GRID断面力算出位置4.AEC_Cell_MIN_Value = 0R
        Me.AeC_GRID断面力算出位置4.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID断面力算出位置4.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID断面力算出位置4.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID断面力算出位置4.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID断面力算出位置4.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID断面力算出位置4.AEC_EnterFlg = False
        Me.AeC_GRID断面力算出位置4.AEC_GridName = ""
        Me.AeC_GRID断面力算出位置4.AEC_Gyo_CFlg = False
        Me.AeC_GRID断面力算出位置4.AEC_Gyo_Nmax = 0
        Me.AeC_GRID断面力算出位置4.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID断面力算出位置4.AEC_HelpMsgFlag = False
        Me.AeC_GRID断面力算出位置4.Aec_Img_Click_Flg = True
        Me.AeC_GRID断面力算出位置4.AEC_Img_Enb_Change = 0
        Me.AeC_GRID断面力算出位置4.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID断面力算出位置4.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID断面力算出位置4.AEC_LineMenuFlag = False
        Me.AeC_GRID断面力算出位置4.AEC_LineNoFlag = False
        Me.AeC_GRID断面力算出位置4.AEC_ReadOnly_Flg = False
        Me.AeC_GRID断面力算出位置4.AEC_RowCount = 0
        Me.AeC_GRID断面力算出位置4.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID断面力算出位置4.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID断面力算出位置4.AllowUserToAddRows = False
        Me.AeC_GRID断面力算出位置4.AllowUserToDeleteRows = False
        Me.AeC_GRID断面力算出位置4.AllowUserToResizeColumns = False
        Me.AeC_GRID断面力算出位置4.AllowUserToResizeRows = False
        Me.AeC_GRID断面力算出位置4.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.AeC_GRID断面力算出位置4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID断面力算出位置4.DefaultCellStyle = DataGridViewCellStyle11
        Me.AeC_GRID断面力算出位置4.Location = New System.Drawing.Point(4, 50)
        Me.AeC_GRID断面力算出位置4.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID断面力算出位置4.Name = "AeC_GRID断面力算出位置4"
    End Sub

End Class
