''' <summary>
''' プログラムの入力グリッド。GARDENIA_GRID が本体で、AEC_GRID は同じ動作に AEC_ の名前を付けたもの。
''' 行ヘッダーの番号 (>0) がデータ行の印で、Get_Grid_* はその行だけを読む。
''' </summary>
Public Class GARDENIA_GRID
    Inherits DataGridView

    ''' <summary>
    ''' Number of data rows counted from row 0; the row menu and OnCellEndEdit treat rows at or past
    ''' this index as empty. NewLayout and 行削除 write the field directly, which skips the header
    ''' renumbering done in the GARDENIA_RowCount setter.
    ''' </summary>
    Private m_RowCount As Integer
    ''' <summary>
    ''' Set only while ShowCell writes an image into a cell, so OnCellValueChanged does not call
    ''' ApplyRow and re-enter ShowCell for the same row.
    ''' </summary>
    Private m_Busy As Boolean
    ''' <summary>
    ''' Maps a column index to a Format pattern. Only NewLayout clears it, so after ReplaceColumn
    ''' swaps a column, the pattern for that index still applies.
    ''' </summary>
    Private ReadOnly m_Keta As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Conditions only accumulate, and only NewLayout empties the list. A target column can appear
    ''' in several entries; one matching entry is enough to lock the cell.
    ''' </summary>
    Private ReadOnly m_TVal As New List(Of Object())      '{対象列, キー列, 値}
    Private m_Menu As ContextMenuStrip

    Public Property GARDENIA_LineNoFlag As Boolean
    Public Property GARDENIA_LineMenuFlag As Boolean
    Public Property GARDENIA_EnterFlg As Boolean
    Public Property GARDENIA_Img_Enb_Change As Short
    Public Property GARDENIA_Txt_Enb_Change As Short
    Public Property GARDENIA_LeaveEv_Flg As Short
    ''' <summary>
    ''' Back colour for an image cell whose value is on. It is used only when GARDENIA_Cell_Col_Flg
    ''' is set.
    ''' </summary>
    Public Property GARDENIA_CellColorCheckOn As Color = Color.LightGreen
    Public Property Gardenia_Img_Click_Flg As Boolean = True
    Public Property GARDENIA_SelectCellColor_Flg As Boolean
    Public Property GARDENIA_KeyCmdDelFlg As Boolean
    Public Property GARDENIA_HelpMsgFlag As Boolean
    Public Property GARDENIA_HelpMsgCtl As Control
    Public Property GARDENIA_Gyo_Nmax As Integer
    Public Property GARDENIA_Gyo_CFlg As Boolean
    Public Property GARDENIA_GridName As String = ""
    Public Property GARDENIA_Cell_TxtEditFlg As Boolean = True
    Public Property GARDENIA_Cell_EditFlg As Boolean = True
    Public Property GARDENIA_Cell_Col_Flg As Boolean = True
    ''' <summary>
    ''' When both limits are zero nothing is clamped; if either one is non-zero, every formatted
    ''' column is clamped to the pair.
    ''' </summary>
    Public Property GARDENIA_Cell_MIN_Value As Double
    Public Property GARDENIA_Cell_MAX_Value As Double
    Public Property GARDENIA_CellPst_ReadOnlyFlg As Boolean
    Public Property GARDENIA_CellForeColorNotEdit As Color = Color.Black
    Public Property GARDENIA_CellBackColorNotEdit As Color = Color.LightGray

    '列ごとの画像 (値True / 値False / 使用不可)
    Public ReadOnly Property Img_Val_True As New Dictionary(Of Integer, Image)
    ''' <summary>
    ''' ShowCell chooses an image in this order. Img_Enb_False is used for a locked cell when
    ''' GARDENIA_Img_Enb_Change is 1; otherwise Img_Val_True or Img_Val_False is used, according to
    ''' ImgValue. If the chosen dictionary has no entry for the column, the column's own Image is
    ''' used.
    ''' </summary>
    Public ReadOnly Property Img_Val_False As New Dictionary(Of Integer, Image)
    Public ReadOnly Property Img_Enb_False As New Dictionary(Of Integer, Image)

    ''' <summary>
    ''' Reads and writes DataGridView.ReadOnly directly; while it is True, OnCellClick does not
    ''' toggle image values.
    ''' </summary>
    Public Property GARDENIA_ReadOnly_Flg As Boolean
        Get
            Return Me.ReadOnly
        End Get
        Set(value As Boolean)
            Me.ReadOnly = value
        End Set
    End Property

    ''' <summary>使用中のデータ行数。LineNoFlag のとき行ヘッダーに 1..n を振り、それ以降を空にする。</summary>
    Public Property GARDENIA_RowCount As Integer
        Get
            Return m_RowCount
        End Get
        Set(value As Integer)
            ' The count is stored even when numbering is off, and row insert and delete still use
            ' it.
            m_RowCount = value
            If Not GARDENIA_LineNoFlag Then Exit Property
            For i = 0 To Rows.Count - 1
                ' Example: with 5 rows and value 3, the headers become "1", "2", "3", "", "".
                Rows(i).HeaderCell.Value = If(i < value, CStr(i + 1), "")
            Next
        End Set
    End Property

    ''' <summary>画像セルのON/OFF (セルの Tag に持つので行の移動に付いて行く)</summary>
    Public Property ImgValue(ByVal Row As Integer, ByVal Col As Integer) As Boolean
        Get
            Dim t = Rows(Row).Cells(Col).Tag
            ' An empty Tag reads as False, so new or cleared cells start off.
            Return t IsNot Nothing AndAlso CBool(t)
        End Get
        Set(value As Boolean)
            ' The state is kept in Tag because Value holds the image that ShowCell displays.
            ' CopyRow moves Tag together with Value, so row insert and delete keep each state with
            ' its row. This setter does not redraw; call GARDENIA_Set_Image afterwards.
            Rows(Row).Cells(Col).Tag = value
        End Set
    End Property

    '---- 列の作成 ----
    Public Sub Set_GridofRowCount_TxtAll(ByVal N As Integer)
        ' NewLayout also drops all formats, lock conditions and the row count, so call
        ' Set_KetaMoji and Set_CellTVal only after the columns are built.
        NewLayout()
        For i = 0 To N - 1
            AddColumn(New DataGridViewTextBoxColumn)
        Next
    End Sub

    Public Sub Set_GridofRowCount_ImgAll(ByVal N As Integer, ByVal Img As Image)
        NewLayout()
        For i = 0 To N - 1
            AddColumn(ImageColumn(Img))
        Next
    End Sub

    Public Sub Set_GridofCol_TextBox(ByVal Col As Integer)
        ' The replaced column's cell values and tags are lost. Formats and lock conditions
        ' registered for this index stay in force for the new column.
        ReplaceColumn(Col, New DataGridViewTextBoxColumn)
    End Sub

    Public Sub Set_GridofCol_Image(ByVal Col As Integer, ByVal Img As Image)
        ReplaceColumn(Col, ImageColumn(Img))
    End Sub

    ''' <summary>Items は "|" 区切り (例 "海側|陸側|入力→")</summary>
    Public Sub Set_GridofCol_ComboBox(ByVal Col As Integer, ByVal Items As String)
        Dim c As New DataGridViewComboBoxColumn
        c.Items.AddRange(Split(Items, "|"))
        c.FlatStyle = FlatStyle.Flat
        ' Combo edits commit as soon as a choice is picked, through
        ' OnCurrentCellDirtyStateChanged, so conditions keyed on this column update at once.
        ReplaceColumn(Col, c)
    End Sub

    ''' <summary>小数点位置固定: 確定した数値を Fmt で表示し直す</summary>
    Public Sub Set_KetaMoji(ByVal Col As Integer, ByVal Fmt As String, ByVal Flg As Boolean)
        ' Right alignment is applied both when a format is set and when it is removed.
        If Flg Then m_Keta(Col) = Fmt Else m_Keta.Remove(Col)
        Columns(Col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>同じ行の KeyCol の値が Value のとき、TargetCol のセルを入力不可にする (条件は追加式)</summary>
    Public Sub Set_CellTVal(ByVal TargetCol As Integer, ByVal KeyCol As Integer, ByVal Value As String)
        ' Adding the same arguments twice stores a second, identical entry; TValOff stops at the
        ' first match, so the duplicate has no effect. The loop then applies the new condition to
        ' rows that already hold values.
        m_TVal.Add(New Object() {TargetCol, KeyCol, Value})
        For r = 0 To Rows.Count - 1
            ShowCell(r, TargetCol)
        Next
    End Sub

    Public Sub Set_CellColorSelected(ByVal ForeColor As Color, ByVal BackColor As Color)
        DefaultCellStyle.SelectionForeColor = ForeColor
        DefaultCellStyle.SelectionBackColor = BackColor
    End Sub

    ''' <summary>値をセットした後に、入力可否・画像・色を現在値に合わせる</summary>
    Public Sub Set_GridofCellEditData()
        ' ApplyRow only touches the target columns of the lock conditions. With no conditions this
        ' call does nothing, and image cells outside every condition are redrawn only through
        ' GARDENIA_Set_Image.
        For r = 0 To Rows.Count - 1
            ApplyRow(r)
        Next
    End Sub

    Public Sub GARDENIA_Set_Image(ByVal Row As Integer, ByVal Col As Integer)
        ' The given cell is drawn first; ApplyRow then refreshes the cells whose lock depends on
        ' values in this row.
        ShowCell(Row, Col)
        ApplyRow(Row)
    End Sub

    '---- 内部 ----
    Private Sub NewLayout()
        Columns.Clear()
        m_Keta.Clear()
        m_TVal.Clear()
        m_RowCount = 0
    End Sub

    Private Function ImageColumn(ByVal Img As Image) As DataGridViewImageColumn
        Dim c As New DataGridViewImageColumn
        ' NullValue makes empty cells, including those emptied by ClearRow, show Img instead of a
        ' blank. ShowCell also falls back to c.Image.
        c.Image = Img
        c.DefaultCellStyle.NullValue = Img
        Return c
    End Function

    Private Sub AddColumn(ByVal c As DataGridViewColumn)
        ' Sorting would move rows out of the numbered range 0 to m_RowCount - 1, so it is turned
        ' off for every added or replaced column.
        c.SortMode = DataGridViewColumnSortMode.NotSortable
        Columns.Add(c)
    End Sub

    Private Sub ReplaceColumn(ByVal Col As Integer, ByVal c As DataGridViewColumn)
        ' Width and header text are read before RemoveAt, because after the removal Columns(Col)
        ' refers to the next column.
        c.Width = Columns(Col).Width
        c.HeaderText = Columns(Col).HeaderText
        c.SortMode = DataGridViewColumnSortMode.NotSortable
        Columns.RemoveAt(Col)
        Columns.Insert(Col, c)
        For Each k As DataGridViewColumn In Columns     'Mono は差し替えた列の表示順を入れ違えることがある: 順に末尾へ送って並べ直す
            ' Example with three columns: the display order goes [1,2,0], then [2,0,1], then
            ' [0,1,2], ending in index order.
            k.DisplayIndex = Columns.Count - 1
        Next
    End Sub

    Private Function KeyText(ByVal Row As Integer, ByVal Col As Integer) As String
        ' Image columns compare the Boolean state as text, so a condition keyed on an image column
        ' needs the Value "True" or "False".
        If TypeOf Columns(Col) Is DataGridViewImageColumn Then Return CStr(ImgValue(Row, Col))
        ' An empty cell compares equal to "", so the Value "" matches rows whose key column is
        ' blank.
        Return CStr(Rows(Row).Cells(Col).Value)
    End Function

    Private Function TValOff(ByVal Row As Integer, ByVal Col As Integer) As Boolean
        For Each t In m_TVal
            ' The text must match exactly, so "1.0" does not match "1". Example: the entry {3, 1,
            ' "陸側"} locks column 3 of every row whose column 1 reads 陸側.
            If t(0) = Col AndAlso KeyText(Row, t(1)) = t(2) Then Return True
        Next
        Return False
    End Function

    Private Sub ApplyRow(ByVal Row As Integer)
        For Each t In m_TVal
            ShowCell(Row, t(0))
        Next
    End Sub

    ''' <summary>1セルの入力可否・画像・色を表示する</summary>
    Private Sub ShowCell(ByVal Row As Integer, ByVal Col As Integer)
        Dim cell = Rows(Row).Cells(Col)
        Dim off = TValOff(Row, Col)
        Dim isImg = TypeOf Columns(Col) Is DataGridViewImageColumn
        Dim back = Color.Empty
        ' ReadOnly is set here only for target columns; all other cells keep their current
        ' ReadOnly.
        If m_TVal.Exists(Function(t) t(0) = Col) Then cell.ReadOnly = off
        If isImg Then
            Dim img As Image = Nothing
            ' With GARDENIA_Img_Enb_Change at 1, a locked image cell is marked by its disabled
            ' image. Any other value falls through to the value images and to the gray colours
            ' below.
            If off AndAlso GARDENIA_Img_Enb_Change = 1 AndAlso Img_Enb_False.ContainsKey(Col) Then
                img = Img_Enb_False(Col)
            ElseIf ImgValue(Row, Col) Then
                Img_Val_True.TryGetValue(Col, img)
            Else
                Img_Val_False.TryGetValue(Col, img)
            End If
            If img Is Nothing Then img = CType(Columns(Col), DataGridViewImageColumn).Image
            m_Busy = True
            ' Comparing references avoids a value change when the cell already shows this image.
            If cell.Value IsNot img Then cell.Value = img
            m_Busy = False
            If GARDENIA_Cell_Col_Flg AndAlso ImgValue(Row, Col) Then back = GARDENIA_CellColorCheckOn
        End If
        ' Color.Empty clears the cell's own colour, so the grid's default style shows through.
        If off AndAlso Not (isImg AndAlso GARDENIA_Img_Enb_Change = 1) Then
            cell.Style.BackColor = GARDENIA_CellBackColorNotEdit
            cell.Style.ForeColor = GARDENIA_CellForeColorNotEdit
        Else
            cell.Style.BackColor = back
            cell.Style.ForeColor = Color.Empty
        End If
    End Sub

    ''' <summary>
    ''' Each assignment that changes Value raises OnCellValueChanged, so lock conditions in the
    ''' destination row are re-evaluated during the copy.
    ''' </summary>
    Private Sub CopyRow(ByVal FromRow As Integer, ByVal ToRow As Integer)
        For c = 0 To Columns.Count - 1
            Rows(ToRow).Cells(c).Value = Rows(FromRow).Cells(c).Value
            Rows(ToRow).Cells(c).Tag = Rows(FromRow).Cells(c).Tag
        Next
    End Sub

    Private Sub ClearRow(ByVal Row As Integer)
        For c = 0 To Columns.Count - 1
            ' Clearing Tag turns an image cell off, and the Nothing value shows the column's
            ' NullValue image.
            Rows(Row).Cells(c).Value = Nothing
            Rows(Row).Cells(c).Tag = Nothing
        Next
    End Sub

    '---- 行メニュー (行挿入・行削除) ----
    Private Sub 行挿入(sender As Object, e As EventArgs)
        If CurrentCell Is Nothing Then Exit Sub
        Dim r = CurrentCell.RowIndex
        ' Insertion needs a spare row below the data, and the current row must be no further down
        ' than the first empty row. Example: m_RowCount 3, current row 1 and 10 rows: row 2 is
        ' copied to 3 and row 1 to 2, row 1 is cleared, and the count becomes 4.
        If m_RowCount >= Rows.Count OrElse r > m_RowCount Then Exit Sub
        For i = m_RowCount To r + 1 Step -1
            CopyRow(i - 1, i)
        Next
        ClearRow(r)
        GARDENIA_RowCount = m_RowCount + 1
    End Sub

    Private Sub 行削除(sender As Object, e As EventArgs)
        Dim sel As New List(Of Integer)
        ' Selected data rows are used first; the current row is used only when no data row is
        ' selected.
        For Each row As DataGridViewRow In SelectedRows
            If row.Index < m_RowCount Then sel.Add(row.Index)
        Next
        If sel.Count = 0 AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex < m_RowCount Then sel.Add(CurrentCell.RowIndex)
        sel.Sort()
        ' Deleting from the highest index down keeps the lower indices valid. Example: m_RowCount
        ' 5 with rows 1 and 3 selected: row 4 moves to 3, row 4 is cleared, count 4; then rows 2
        ' and 3 move to 1 and 2, row 3 is cleared, count 3.
        sel.Reverse()
        For Each r In sel
            For i = r To m_RowCount - 2
                CopyRow(i + 1, i)
            Next
            ClearRow(m_RowCount - 1)
            m_RowCount -= 1
        Next
        ' The setter renumbers the headers once, after all deletions.
        GARDENIA_RowCount = m_RowCount
    End Sub

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)     'Mono は行ヘッダーのクリックで OnRowHeaderMouseClick を呼ばない
        MyBase.OnMouseClick(e)
        Dim h = HitTest(e.X, e.Y)
        ' Only a right-click on a row header with GARDENIA_LineMenuFlag set opens the menu; the
        ' base handler has already run by this point.
        If Not GARDENIA_LineMenuFlag OrElse e.Button <> MouseButtons.Right OrElse h.Type <> DataGridViewHitTestType.RowHeader Then Exit Sub
        ' If the clicked row is already selected, a multi-row selection is kept, so 行削除 acts on
        ' all of it.
        If Not Rows(h.RowIndex).Selected Then
            ClearSelection()
            Rows(h.RowIndex).Selected = True
        End If
        For c = 0 To Columns.Count - 1
            ' The current cell moves to the first visible column of the clicked row, which gives
            ' 行挿入 its row. With no visible column, the current cell does not change.
            If Columns(c).Visible Then CurrentCell = Me(c, h.RowIndex) : Exit For
        Next
        If m_Menu Is Nothing Then
            m_Menu = New ContextMenuStrip
            m_Menu.Items.Add("行挿入", Nothing, AddressOf 行挿入)
            m_Menu.Items.Add("行削除", Nothing, AddressOf 行削除)
        End If
        m_Menu.Show(Me, PointToClient(Cursor.Position))
    End Sub

    Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
        MyBase.OnColumnHeaderMouseClick(e)
        ' Whole-column selection depends on GARDENIA_LineNoFlag. A click on the top-left header
        ' gives ColumnIndex -1 and is ignored.
        If Not GARDENIA_LineNoFlag OrElse e.ColumnIndex < 0 Then Exit Sub
        ClearSelection()
        For Each row As DataGridViewRow In Rows
            row.Cells(e.ColumnIndex).Selected = True
        Next
    End Sub

    '---- 画像セルのクリックで値と画像を切り替える ----
    Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
        ' ShowCell sets ReadOnly on locked cells, so those cannot be toggled. The toggle runs
        ' before the base call, so CellClick handlers already see the new state.
        If Gardenia_Img_Click_Flg AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso Not Me.ReadOnly Then
            If TypeOf Columns(e.ColumnIndex) Is DataGridViewImageColumn AndAlso Not Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Then
                ImgValue(e.RowIndex, e.ColumnIndex) = Not ImgValue(e.RowIndex, e.ColumnIndex)
                GARDENIA_Set_Image(e.RowIndex, e.ColumnIndex)
            End If
        End If
        MyBase.OnCellClick(e)
    End Sub

    Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
        ' Writes made by ShowCell are skipped through m_Busy; every other change re-evaluates the
        ' row's lock conditions.
        If Not m_Busy AndAlso e.RowIndex >= 0 AndAlso e.RowIndex < Rows.Count Then ApplyRow(e.RowIndex)
        MyBase.OnCellValueChanged(e)
    End Sub

    Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
        MyBase.OnCurrentCellDirtyStateChanged(e)
        ' Committing at once raises CellValueChanged when the choice is made, not when the cell is
        ' left.
        If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewComboBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    '---- Mono の描画はセルの高さ-4 に収まらない文字を描かない: 低い行 (設計の 18 ドット等) の文字はここで描く ----
    Private Shared ReadOnly m_Mono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
        MyBase.OnCellPainting(e)
        Dim F As Font = If(e.CellStyle.Font, Font)
        ' All other cases are left to the base painter. Example: with a font height of 15, an
        ' 18-pixel row is below 19 and is drawn here; a 20-pixel row is not.
        If Not m_Mono OrElse e.Handled OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.CellBounds.Height >= F.Height + 4 OrElse TypeOf e.FormattedValue IsNot String Then Exit Sub
        ' The base painter draws all requested parts first, and the text is then drawn over them.
        e.Paint(e.ClipBounds, e.PaintParts)
        Dim R As Rectangle = e.CellBounds
        R.Inflate(-2, 0)
        ' The text keeps 2 pixels from each side, and combo cells give up 16 more pixels on the
        ' right for the drop-down button.
        If TypeOf Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then R.Width -= 16
        Dim Fl As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPadding
        Select Case e.CellStyle.Alignment
            Case DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight : Fl = Fl Or TextFormatFlags.Right
            Case DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter : Fl = Fl Or TextFormatFlags.HorizontalCenter
        End Select
        ' Selected cells use SelectionForeColor, the colour set by Set_CellColorSelected.
        TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), F, R, If((e.State And DataGridViewElementStates.Selected) <> 0, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor), Fl)
        e.Handled = True
    End Sub

    Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
        ' Passing False means no dialog is shown when no DataError handler is attached, for
        ' example for a combo value missing from Items.
        MyBase.OnDataError(False, e)
    End Sub

    '---- 確定した入力: 桁数・範囲、LineNoFlag なら入力した行までを番号付きのデータ行にする ----
    Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
        Dim cell = Rows(e.RowIndex).Cells(e.ColumnIndex)
        Dim fmt As String = Nothing
        If CStr(cell.Value) <> "" AndAlso m_Keta.TryGetValue(e.ColumnIndex, fmt) Then
            ' Val reads the leading number, so "12.5m" gives 12.5 and text with no leading number
            ' gives 0.
            Dim v = Val(cell.Value)
            If GARDENIA_Cell_MIN_Value <> 0 OrElse GARDENIA_Cell_MAX_Value <> 0 Then
                v = Math.Min(Math.Max(v, GARDENIA_Cell_MIN_Value), GARDENIA_Cell_MAX_Value)
            End If
            ' Example: MIN 0, MAX 100 and format "0.00" turn the input "150" into "100.00".
            cell.Value = Format(v, fmt)
        End If
        ' An entry in a row past the data rows makes every row up to it a data row. Example: with
        ' m_RowCount 2, an entry in row 5 sets the count to 6.
        If GARDENIA_LineNoFlag AndAlso e.RowIndex >= m_RowCount AndAlso CStr(cell.Value) <> "" Then
            GARDENIA_RowCount = e.RowIndex + 1
        End If
        MyBase.OnCellEndEdit(e)
    End Sub

    '---- Enter で次のセル (右、行末なら次の行の先頭) へ ----
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        If GARDENIA_EnterFlg AndAlso keyData = Keys.Enter AndAlso CurrentCell IsNot Nothing Then
            ' When Enter is pressed while editing, EndEdit runs first, so OnCellEndEdit formats
            ' the value before the move.
            EndEdit()
            MoveNextCell()
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
        If GARDENIA_EnterFlg AndAlso e.KeyData = Keys.Enter AndAlso CurrentCell IsNot Nothing Then
            MoveNextCell()
            Return True
        End If
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    Private Sub MoveNextCell()
        Dim c = CurrentCell.ColumnIndex
        Dim r = CurrentCell.RowIndex
        Do
            c += 1
            ' Hidden columns are skipped. Example: with three columns and column 1 hidden, Enter
            ' on column 0 moves to column 2, and Enter on column 2 moves to column 0 of the next
            ' row.
            If c >= Columns.Count Then c = 0 : r += 1
            ' At the last cell of the last row, the current cell stays where it is.
            If r >= Rows.Count Then Exit Sub
        Loop Until Columns(c).Visible
        CurrentCell = Me(c, r)
    End Sub
End Class

''' <summary>GARDENIA_GRID と同じグリッド。AEC_ の名前は GARDENIA_ の名前と同じ値を指す。</summary>
Public Class AEC_GRID
    Inherits GARDENIA_GRID

    Public Sub AEC_Set_Image(ByVal Row As Integer, ByVal Col As Integer)
        GARDENIA_Set_Image(Row, Col)
    End Sub

    ''' <summary>
    ''' Writing AEC_RowCount goes through the GARDENIA_RowCount setter, so the header numbers change
    ''' as well.
    ''' </summary>
    Public Property AEC_RowCount As Integer
        Get
            Return GARDENIA_RowCount
        End Get
        Set(v As Integer)
            GARDENIA_RowCount = v
        End Set
    End Property
    Public Property AEC_LineNoFlag As Boolean
        Get
            Return GARDENIA_LineNoFlag
        End Get
        Set(v As Boolean)
            GARDENIA_LineNoFlag = v
        End Set
    End Property
    Public Property AEC_LineMenuFlag As Boolean
        Get
            Return GARDENIA_LineMenuFlag
        End Get
        Set(v As Boolean)
            GARDENIA_LineMenuFlag = v
        End Set
    End Property
    Public Property AEC_EnterFlg As Boolean
        Get
            Return GARDENIA_EnterFlg
        End Get
        Set(v As Boolean)
            GARDENIA_EnterFlg = v
        End Set
    End Property
    Public Property AEC_Img_Enb_Change As Short
        Get
            Return GARDENIA_Img_Enb_Change
        End Get
        Set(v As Short)
            GARDENIA_Img_Enb_Change = v
        End Set
    End Property
    Public Property AEC_Txt_Enb_Change As Short
        Get
            Return GARDENIA_Txt_Enb_Change
        End Get
        Set(v As Short)
            GARDENIA_Txt_Enb_Change = v
        End Set
    End Property
    Public Property AEC_LeaveEv_Flg As Short
        Get
            Return GARDENIA_LeaveEv_Flg
        End Get
        Set(v As Short)
            GARDENIA_LeaveEv_Flg = v
        End Set
    End Property
    Public Property AEC_CellColorCheckOn As Color
        Get
            Return GARDENIA_CellColorCheckOn
        End Get
        Set(v As Color)
            GARDENIA_CellColorCheckOn = v
        End Set
    End Property
    Public Property Aec_Img_Click_Flg As Boolean
        Get
            Return Gardenia_Img_Click_Flg
        End Get
        Set(v As Boolean)
            Gardenia_Img_Click_Flg = v
        End Set
    End Property
    Public Property AEC_SelectCellColor_Flg As Boolean
        Get
            Return GARDENIA_SelectCellColor_Flg
        End Get
        Set(v As Boolean)
            GARDENIA_SelectCellColor_Flg = v
        End Set
    End Property
    Public Property AEC_ReadOnly_Flg As Boolean
        Get
            Return GARDENIA_ReadOnly_Flg
        End Get
        Set(v As Boolean)
            GARDENIA_ReadOnly_Flg = v
        End Set
    End Property
    Public Property AEC_KeyCmdDelFlg As Boolean
        Get
            Return GARDENIA_KeyCmdDelFlg
        End Get
        Set(v As Boolean)
            GARDENIA_KeyCmdDelFlg = v
        End Set
    End Property
    Public Property AEC_HelpMsgFlag As Boolean
        Get
            Return GARDENIA_HelpMsgFlag
        End Get
        Set(v As Boolean)
            GARDENIA_HelpMsgFlag = v
        End Set
    End Property
    Public Property AEC_HelpMsgCtl As Control
        Get
            Return GARDENIA_HelpMsgCtl
        End Get
        Set(v As Control)
            GARDENIA_HelpMsgCtl = v
        End Set
    End Property
    Public Property AEC_Gyo_Nmax As Integer
        Get
            Return GARDENIA_Gyo_Nmax
        End Get
        Set(v As Integer)
            GARDENIA_Gyo_Nmax = v
        End Set
    End Property
    Public Property AEC_Gyo_CFlg As Boolean
        Get
            Return GARDENIA_Gyo_CFlg
        End Get
        Set(v As Boolean)
            GARDENIA_Gyo_CFlg = v
        End Set
    End Property
    Public Property AEC_GridName As String
        Get
            Return GARDENIA_GridName
        End Get
        Set(v As String)
            GARDENIA_GridName = v
        End Set
    End Property
    Public Property AEC_Cell_TxtEditFlg As Boolean
        Get
            Return GARDENIA_Cell_TxtEditFlg
        End Get
        Set(v As Boolean)
            GARDENIA_Cell_TxtEditFlg = v
        End Set
    End Property
    Public Property AEC_Cell_EditFlg As Boolean
        Get
            Return GARDENIA_Cell_EditFlg
        End Get
        Set(v As Boolean)
            GARDENIA_Cell_EditFlg = v
        End Set
    End Property
    Public Property AEC_Cell_Col_Flg As Boolean
        Get
            Return GARDENIA_Cell_Col_Flg
        End Get
        Set(v As Boolean)
            GARDENIA_Cell_Col_Flg = v
        End Set
    End Property
    Public Property AEC_Cell_MIN_Value As Double
        Get
            Return GARDENIA_Cell_MIN_Value
        End Get
        Set(v As Double)
            GARDENIA_Cell_MIN_Value = v
        End Set
    End Property
    ''' <summary>
    ''' As with the GARDENIA_ limits, clamping takes effect only when at least one of the two limits
    ''' is non-zero.
    ''' </summary>
    Public Property AEC_Cell_MAX_Value As Double
        Get
            Return GARDENIA_Cell_MAX_Value
        End Get
        Set(v As Double)
            GARDENIA_Cell_MAX_Value = v
        End Set
    End Property
    Public Property AEC_CellPst_ReadOnlyFlg As Boolean
        Get
            Return GARDENIA_CellPst_ReadOnlyFlg
        End Get
        Set(v As Boolean)
            GARDENIA_CellPst_ReadOnlyFlg = v
        End Set
    End Property
    Public Property AEC_CellForeColorNotEdit As Color
        Get
            Return GARDENIA_CellForeColorNotEdit
        End Get
        Set(v As Color)
            GARDENIA_CellForeColorNotEdit = v
        End Set
    End Property
    Public Property AEC_CellBackColorNotEdit As Color
        Get
            Return GARDENIA_CellBackColorNotEdit
        End Get
        Set(v As Color)
            GARDENIA_CellBackColorNotEdit = v
        End Set
    End Property
End Class
