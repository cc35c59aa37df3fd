Partial Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm結果表示統一版))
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
        '
        'AeC_GRID杭基礎支持力結果
        '
        Me.AeC_GRID杭基礎支持力結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_EnterFlg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_GridName = ""
        Me.AeC_GRID杭基礎支持力結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID杭基礎支持力結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID杭基礎支持力結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID杭基礎支持力結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_LineMenuFlag = False
        Me.AeC_GRID杭基礎支持力結果.AEC_LineNoFlag = False
        Me.AeC_GRID杭基礎支持力結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_RowCount = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID杭基礎支持力結果.AllowUserToAddRows = False
        Me.AeC_GRID杭基礎支持力結果.AllowUserToDeleteRows = False
        Me.AeC_GRID杭基礎支持力結果.AllowUserToResizeColumns = False
        Me.AeC_GRID杭基礎支持力結果.AllowUserToResizeRows = False
        Me.AeC_GRID杭基礎支持力結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭基礎支持力結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID杭基礎支持力結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID杭基礎支持力結果.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID杭基礎支持力結果.Enabled = False
        Me.AeC_GRID杭基礎支持力結果.Location = New System.Drawing.Point(3, 40)
        Me.AeC_GRID杭基礎支持力結果.Name = "AeC_GRID杭基礎支持力結果"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭基礎支持力結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID杭基礎支持力結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID杭基礎支持力結果.RowTemplate.Height = 18
        Me.AeC_GRID杭基礎支持力結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID杭基礎支持力結果.ShowCellToolTips = False
        Me.AeC_GRID杭基礎支持力結果.Size = New System.Drawing.Size(231, 58)
        Me.AeC_GRID杭基礎支持力結果.TabIndex = 524
        '
        'AeC_GRID杭頭部結果
        '
        Me.AeC_GRID杭頭部結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID杭頭部結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID杭頭部結果.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID杭頭部結果.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID杭頭部結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID杭頭部結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID杭頭部結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID杭頭部結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID杭頭部結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID杭頭部結果.AEC_EnterFlg = False
        Me.AeC_GRID杭頭部結果.AEC_GridName = ""
        Me.AeC_GRID杭頭部結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID杭頭部結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID杭頭部結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID杭頭部結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID杭頭部結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID杭頭部結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID杭頭部結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID杭頭部結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID杭頭部結果.AEC_LineMenuFlag = False
        Me.AeC_GRID杭頭部結果.AEC_LineNoFlag = False
        Me.AeC_GRID杭頭部結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID杭頭部結果.AEC_RowCount = 0
        Me.AeC_GRID杭頭部結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID杭頭部結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID杭頭部結果.AllowUserToAddRows = False
        Me.AeC_GRID杭頭部結果.AllowUserToDeleteRows = False
        Me.AeC_GRID杭頭部結果.AllowUserToResizeColumns = False
        Me.AeC_GRID杭頭部結果.AllowUserToResizeRows = False
        Me.AeC_GRID杭頭部結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭頭部結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.AeC_GRID杭頭部結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID杭頭部結果.DefaultCellStyle = DataGridViewCellStyle5
        Me.AeC_GRID杭頭部結果.Enabled = False
        Me.AeC_GRID杭頭部結果.Location = New System.Drawing.Point(3, 40)
        Me.AeC_GRID杭頭部結果.Name = "AeC_GRID杭頭部結果"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭頭部結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.AeC_GRID杭頭部結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID杭頭部結果.RowTemplate.Height = 18
        Me.AeC_GRID杭頭部結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID杭頭部結果.ShowCellToolTips = False
        Me.AeC_GRID杭頭部結果.Size = New System.Drawing.Size(326, 58)
        Me.AeC_GRID杭頭部結果.TabIndex = 539
        '
        'AeC_GRID3
        '
        Me.AeC_GRID3.AEC_Cell_Col_Flg = True
        Me.AeC_GRID3.AEC_Cell_EditFlg = True
        Me.AeC_GRID3.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID3.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID3.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID3.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID3.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID3.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID3.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID3.AEC_EnterFlg = False
        Me.AeC_GRID3.AEC_GridName = ""
        Me.AeC_GRID3.AEC_Gyo_CFlg = False
        Me.AeC_GRID3.AEC_Gyo_Nmax = 0
        Me.AeC_GRID3.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID3.AEC_HelpMsgFlag = False
        Me.AeC_GRID3.Aec_Img_Click_Flg = True
        Me.AeC_GRID3.AEC_Img_Enb_Change = 0
        Me.AeC_GRID3.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID3.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID3.AEC_LineMenuFlag = False
        Me.AeC_GRID3.AEC_LineNoFlag = False
        Me.AeC_GRID3.AEC_ReadOnly_Flg = False
        Me.AeC_GRID3.AEC_RowCount = 0
        Me.AeC_GRID3.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID3.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID3.AllowUserToAddRows = False
        Me.AeC_GRID3.AllowUserToDeleteRows = False
        Me.AeC_GRID3.AllowUserToResizeColumns = False
        Me.AeC_GRID3.AllowUserToResizeRows = False
        Me.AeC_GRID3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.AeC_GRID3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID3.DefaultCellStyle = DataGridViewCellStyle8
        Me.AeC_GRID3.Enabled = False
        Me.AeC_GRID3.Location = New System.Drawing.Point(3, 113)
        Me.AeC_GRID3.Name = "AeC_GRID3"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID3.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.AeC_GRID3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID3.RowTemplate.Height = 18
        Me.AeC_GRID3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID3.ShowCellToolTips = False
        Me.AeC_GRID3.Size = New System.Drawing.Size(227, 20)
        Me.AeC_GRID3.TabIndex = 298
        '
        'AeC_GRID1
        '
        Me.AeC_GRID1.AEC_Cell_Col_Flg = True
        Me.AeC_GRID1.AEC_Cell_EditFlg = True
        Me.AeC_GRID1.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID1.AEC_Cell_MIN_Value = 0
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.AeC_GRID1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID1.DefaultCellStyle = DataGridViewCellStyle11
        Me.AeC_GRID1.Enabled = False
        Me.AeC_GRID1.Location = New System.Drawing.Point(3, 41)
        Me.AeC_GRID1.Name = "AeC_GRID1"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.AeC_GRID1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID1.RowTemplate.Height = 18
        Me.AeC_GRID1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID1.ShowCellToolTips = False
        Me.AeC_GRID1.Size = New System.Drawing.Size(275, 20)
        Me.AeC_GRID1.TabIndex = 283
        '
        'AeC_GRID4
        '
        Me.AeC_GRID4.AEC_Cell_Col_Flg = True
        Me.AeC_GRID4.AEC_Cell_EditFlg = True
        Me.AeC_GRID4.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID4.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID4.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID4.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID4.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID4.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID4.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID4.AEC_EnterFlg = False
        Me.AeC_GRID4.AEC_GridName = ""
        Me.AeC_GRID4.AEC_Gyo_CFlg = False
        Me.AeC_GRID4.AEC_Gyo_Nmax = 0
        Me.AeC_GRID4.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID4.AEC_HelpMsgFlag = False
        Me.AeC_GRID4.Aec_Img_Click_Flg = True
        Me.AeC_GRID4.AEC_Img_Enb_Change = 0
        Me.AeC_GRID4.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID4.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID4.AEC_LineMenuFlag = False
        Me.AeC_GRID4.AEC_LineNoFlag = False
        Me.AeC_GRID4.AEC_ReadOnly_Flg = False
        Me.AeC_GRID4.AEC_RowCount = 0
        Me.AeC_GRID4.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID4.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID4.AllowUserToAddRows = False
        Me.AeC_GRID4.AllowUserToDeleteRows = False
        Me.AeC_GRID4.AllowUserToResizeColumns = False
        Me.AeC_GRID4.AllowUserToResizeRows = False
        Me.AeC_GRID4.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.AeC_GRID4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID4.DefaultCellStyle = DataGridViewCellStyle14
        Me.AeC_GRID4.Enabled = False
        Me.AeC_GRID4.Location = New System.Drawing.Point(0, 45)
        Me.AeC_GRID4.Name = "AeC_GRID4"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID4.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.AeC_GRID4.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID4.RowTemplate.Height = 18
        Me.AeC_GRID4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID4.ShowCellToolTips = False
        Me.AeC_GRID4.Size = New System.Drawing.Size(214, 20)
        Me.AeC_GRID4.TabIndex = 312
        '
        'AeC_GRID各CaseKM
        '
        Me.AeC_GRID各CaseKM.AEC_Cell_Col_Flg = True
        Me.AeC_GRID各CaseKM.AEC_Cell_EditFlg = True
        Me.AeC_GRID各CaseKM.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID各CaseKM.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID各CaseKM.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID各CaseKM.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID各CaseKM.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID各CaseKM.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID各CaseKM.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID各CaseKM.AEC_EnterFlg = False
        Me.AeC_GRID各CaseKM.AEC_GridName = ""
        Me.AeC_GRID各CaseKM.AEC_Gyo_CFlg = False
        Me.AeC_GRID各CaseKM.AEC_Gyo_Nmax = 0
        Me.AeC_GRID各CaseKM.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID各CaseKM.AEC_HelpMsgFlag = False
        Me.AeC_GRID各CaseKM.Aec_Img_Click_Flg = True
        Me.AeC_GRID各CaseKM.AEC_Img_Enb_Change = 0
        Me.AeC_GRID各CaseKM.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID各CaseKM.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID各CaseKM.AEC_LineMenuFlag = False
        Me.AeC_GRID各CaseKM.AEC_LineNoFlag = False
        Me.AeC_GRID各CaseKM.AEC_ReadOnly_Flg = False
        Me.AeC_GRID各CaseKM.AEC_RowCount = 0
        Me.AeC_GRID各CaseKM.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID各CaseKM.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID各CaseKM.AllowUserToAddRows = False
        Me.AeC_GRID各CaseKM.AllowUserToDeleteRows = False
        Me.AeC_GRID各CaseKM.AllowUserToResizeColumns = False
        Me.AeC_GRID各CaseKM.AllowUserToResizeRows = False
        Me.AeC_GRID各CaseKM.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID各CaseKM.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.AeC_GRID各CaseKM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID各CaseKM.DefaultCellStyle = DataGridViewCellStyle17
        Me.AeC_GRID各CaseKM.Location = New System.Drawing.Point(80, 44)
        Me.AeC_GRID各CaseKM.Name = "AeC_GRID各CaseKM"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID各CaseKM.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.AeC_GRID各CaseKM.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID各CaseKM.RowTemplate.Height = 18
        Me.AeC_GRID各CaseKM.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID各CaseKM.ShowCellToolTips = False
        Me.AeC_GRID各CaseKM.Size = New System.Drawing.Size(242, 287)
        Me.AeC_GRID各CaseKM.TabIndex = 268
        '
        'frm結果表示統一版
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1727, 978)
        Me.Controls.Add(Me.TabControl計算結果統一版)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-3, 287)
        Me.Name = "frm結果表示統一版"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "計算結果"
        Me.TabControl計算結果統一版.ResumeLayout(False)
        Me.TabPage重一覧.ResumeLayout(False)
        Me.PanelBishop.ResumeLayout(False)
        Me.PanelBishop.PerformLayout()
        Me.Panel名称_S.ResumeLayout(False)
        Me.Panel名称_S.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.Panel74.PerformLayout()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.PanelNo1_S.ResumeLayout(False)
        Me.PanelNo1_S.PerformLayout()
        Me.Panel87.ResumeLayout(False)
        Me.Panel87.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelH_S.ResumeLayout(False)
        Me.PanelH_S.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Panel90.ResumeLayout(False)
        Me.Panel90.PerformLayout()
        Me.Panel91.ResumeLayout(False)
        Me.Panel91.PerformLayout()
        Me.Panel92.ResumeLayout(False)
        Me.Panel92.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel93.ResumeLayout(False)
        Me.Panel93.PerformLayout()
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        Me.Panel97.ResumeLayout(False)
        Me.Panel97.PerformLayout()
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel77.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Pnl_Dmy0801.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Panel111.ResumeLayout(False)
        Me.Panel111.PerformLayout()
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Panel110.ResumeLayout(False)
        Me.Panel110.PerformLayout()
        Me.Panel108.ResumeLayout(False)
        Me.Panel108.PerformLayout()
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel重支持力.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel107.ResumeLayout(False)
        Me.Panel107.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.TabPage杭一覧.ResumeLayout(False)
        Me.Panel負の周面摩擦.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel式0_5.ResumeLayout(False)
        Me.Panel式0_5.PerformLayout()
        Me.Panel式1_5.ResumeLayout(False)
        Me.Panel式1_5.PerformLayout()
        Me.Panel式0_4.ResumeLayout(False)
        Me.Panel式0_4.PerformLayout()
        Me.Panel式1.ResumeLayout(False)
        Me.Panel式1.PerformLayout()
        Me.Panel式2.ResumeLayout(False)
        Me.Panel式2.PerformLayout()
        Me.Panel式1_4.ResumeLayout(False)
        Me.Panel式1_4.PerformLayout()
        Me.Panel式0_3.ResumeLayout(False)
        Me.Panel式0_3.PerformLayout()
        Me.Panel式1_3.ResumeLayout(False)
        Me.Panel式1_3.PerformLayout()
        Me.Panel式0_2.ResumeLayout(False)
        Me.Panel式0_2.PerformLayout()
        Me.Panel式1_2.ResumeLayout(False)
        Me.Panel式1_2.PerformLayout()
        Me.Panel式0_1.ResumeLayout(False)
        Me.Panel式0_1.PerformLayout()
        Me.Panel式1_1.ResumeLayout(False)
        Me.Panel式1_1.PerformLayout()
        Me.Panel式0_0.ResumeLayout(False)
        Me.Panel式0_0.PerformLayout()
        Me.Panel式1_0.ResumeLayout(False)
        Me.Panel式1_0.PerformLayout()
        Me.PanelName5.ResumeLayout(False)
        Me.PanelName5.PerformLayout()
        Me.PanelName4.ResumeLayout(False)
        Me.PanelName4.PerformLayout()
        Me.PanelName3.ResumeLayout(False)
        Me.PanelName3.PerformLayout()
        Me.PanelName2.ResumeLayout(False)
        Me.PanelName2.PerformLayout()
        Me.PanelName1.ResumeLayout(False)
        Me.PanelName1.PerformLayout()
        Me.PanelName0.ResumeLayout(False)
        Me.PanelName0.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel86.ResumeLayout(False)
        Me.Panel86.PerformLayout()
        Me.Panel100.ResumeLayout(False)
        Me.Panel100.PerformLayout()
        Me.PanelRa.ResumeLayout(False)
        Me.PanelRa.PerformLayout()
        Me.PanelR5.ResumeLayout(False)
        Me.PanelR5.PerformLayout()
        Me.PanelR4.ResumeLayout(False)
        Me.PanelR4.PerformLayout()
        Me.PanelR3.ResumeLayout(False)
        Me.PanelR3.PerformLayout()
        Me.PanelR2.ResumeLayout(False)
        Me.PanelR2.PerformLayout()
        Me.PanelR1.ResumeLayout(False)
        Me.PanelR1.PerformLayout()
        Me.PanelR0.ResumeLayout(False)
        Me.PanelR0.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel105.ResumeLayout(False)
        Me.Panel105.PerformLayout()
        Me.Panel113.ResumeLayout(False)
        Me.Panel114.ResumeLayout(False)
        Me.Panel114.PerformLayout()
        Me.Panel115.ResumeLayout(False)
        Me.Panel115.PerformLayout()
        Me.Panel116.ResumeLayout(False)
        Me.Panel117.ResumeLayout(False)
        Me.Panel118.ResumeLayout(False)
        Me.Panel118.PerformLayout()
        Me.Panel119.ResumeLayout(False)
        Me.Panel119.PerformLayout()
        Me.Panel120.ResumeLayout(False)
        Me.Panel120.PerformLayout()
        Me.Panel122.ResumeLayout(False)
        Me.Panel122.PerformLayout()
        Me.Panel123.ResumeLayout(False)
        Me.Panel123.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel125.ResumeLayout(False)
        Me.Panel125.PerformLayout()
        Me.Panel126.ResumeLayout(False)
        Me.Panel127.ResumeLayout(False)
        Me.Panel127.PerformLayout()
        Me.Panel128.ResumeLayout(False)
        Me.Panel128.PerformLayout()
        Me.Panel129.ResumeLayout(False)
        Me.Panel129.PerformLayout()
        Me.Panel130.ResumeLayout(False)
        Me.Panel130.PerformLayout()
        Me.Panel131.ResumeLayout(False)
        Me.Panel131.PerformLayout()
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Panel133.ResumeLayout(False)
        Me.Panel133.PerformLayout()
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.Panel135.ResumeLayout(False)
        Me.Panel135.PerformLayout()
        Me.Panel136.ResumeLayout(False)
        Me.Panel136.PerformLayout()
        Me.Panel137.ResumeLayout(False)
        Me.Panel137.PerformLayout()
        Me.Panel138.ResumeLayout(False)
        Me.Panel138.PerformLayout()
        Me.Panel139.ResumeLayout(False)
        Me.Panel139.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel140.PerformLayout()
        Me.Panel141.ResumeLayout(False)
        Me.Panel141.PerformLayout()
        Me.TabPage杭詳細1.ResumeLayout(False)
        Me.PanelMmax1_2.ResumeLayout(False)
        Me.Panel142.ResumeLayout(False)
        Me.Panel142.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel143.PerformLayout()
        Me.Panel144.ResumeLayout(False)
        Me.Panel144.PerformLayout()
        Me.Panel145.ResumeLayout(False)
        Me.Panel145.PerformLayout()
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Panel147.ResumeLayout(False)
        Me.Panel147.PerformLayout()
        Me.Panel148.ResumeLayout(False)
        Me.Panel148.PerformLayout()
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel150.PerformLayout()
        Me.Panel151.ResumeLayout(False)
        Me.Panel151.PerformLayout()
        Me.Panel152.ResumeLayout(False)
        Me.Panel152.PerformLayout()
        Me.Panel153.ResumeLayout(False)
        Me.Panel153.PerformLayout()
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        Me.Panel155.ResumeLayout(False)
        Me.Panel155.PerformLayout()
        Me.Panel156.ResumeLayout(False)
        Me.Panel156.PerformLayout()
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel158.ResumeLayout(False)
        Me.Panel158.PerformLayout()
        Me.Panel159.ResumeLayout(False)
        Me.Panel159.PerformLayout()
        Me.Panel160.ResumeLayout(False)
        Me.Panel160.PerformLayout()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel162.ResumeLayout(False)
        Me.Panel162.PerformLayout()
        Me.Panel163.ResumeLayout(False)
        Me.Panel163.PerformLayout()
        Me.Panel164.ResumeLayout(False)
        Me.Panel164.PerformLayout()
        Me.TabPage杭詳細2.ResumeLayout(False)
        Me.Panel杭支持力.ResumeLayout(False)
        Me.Panel170.ResumeLayout(False)
        Me.Panel170.PerformLayout()
        Me.Panel171.ResumeLayout(False)
        Me.Panel171.PerformLayout()
        Me.Panel172.ResumeLayout(False)
        Me.Panel173.ResumeLayout(False)
        Me.Panel173.PerformLayout()
        Me.Panel174.ResumeLayout(False)
        Me.Panel174.PerformLayout()
        Me.Panel175.ResumeLayout(False)
        Me.Panel175.PerformLayout()
        Me.Panel176.ResumeLayout(False)
        Me.Panel176.PerformLayout()
        Me.Panel杭頭部.ResumeLayout(False)
        Me.Panel177.ResumeLayout(False)
        Me.Panel177.PerformLayout()
        Me.Panel178.ResumeLayout(False)
        Me.Panel178.PerformLayout()
        Me.Panel179.ResumeLayout(False)
        Me.Panel179.PerformLayout()
        Me.Panel180.ResumeLayout(False)
        Me.Panel180.PerformLayout()
        Me.Panel181.ResumeLayout(False)
        Me.Panel181.PerformLayout()
        Me.Panel182.ResumeLayout(False)
        Me.Panel182.PerformLayout()
        Me.TabPage共荷重図.ResumeLayout(False)
        Me.Panel拡大等コマンド.ResumeLayout(False)
        Me.Panelケース切替.ResumeLayout(False)
        Me.Panelケース切替.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panelグリッド全体.ResumeLayout(False)
        Me.Panelグリッド全体.PerformLayout()
        Me.Panel重全体共荷重図.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel重支持力共荷重図.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel103.ResumeLayout(False)
        Me.Pnl他外力分布3.ResumeLayout(False)
        Me.Pnl他外力分布3.PerformLayout()
        Me.Pnl他外力分布2.ResumeLayout(False)
        Me.Pnl他外力分布2.PerformLayout()
        Me.Pnl他外力分布1.ResumeLayout(False)
        Me.Pnl他外力分布1.PerformLayout()
        Me.Pnl揚圧力.ResumeLayout(False)
        Me.Pnl揚圧力.PerformLayout()
        Me.Pnl他外力集中5.ResumeLayout(False)
        Me.Pnl他外力集中5.PerformLayout()
        Me.Pnl他外力集中4.ResumeLayout(False)
        Me.Pnl他外力集中4.PerformLayout()
        Me.Pnl受働土圧.ResumeLayout(False)
        Me.Pnl受働土圧.PerformLayout()
        Me.Pnl他外力集中3.ResumeLayout(False)
        Me.Pnl他外力集中3.PerformLayout()
        Me.Pnl他外力集中2.ResumeLayout(False)
        Me.Pnl他外力集中2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Pnl自重.ResumeLayout(False)
        Me.Pnl自重.PerformLayout()
        Me.Pnl浮力.ResumeLayout(False)
        Me.Pnl浮力.PerformLayout()
        Me.Pnl慣性力.ResumeLayout(False)
        Me.Pnl慣性力.PerformLayout()
        Me.Pnl波圧.ResumeLayout(False)
        Me.Pnl波圧.PerformLayout()
        Me.Pnl主働土圧.ResumeLayout(False)
        Me.Pnl主働土圧.PerformLayout()
        Me.Pnl静水圧.ResumeLayout(False)
        Me.Pnl静水圧.PerformLayout()
        Me.Pnl他外力集中1.ResumeLayout(False)
        Me.Pnl他外力集中1.PerformLayout()
        Me.Pnl動水圧.ResumeLayout(False)
        Me.Pnl動水圧.PerformLayout()
        Me.Pnl計.ResumeLayout(False)
        Me.Pnl計.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PicKekka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AecGRID_Bishop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID重全1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID重全2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID負の周面摩擦結果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID結果一覧杭基礎, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRIDMmax1_2結果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID根入れ結果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID応力度結果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID杭基礎支持力結果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID杭頭部結果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID各CaseKM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
