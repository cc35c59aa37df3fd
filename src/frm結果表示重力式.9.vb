' Lays out AEC_GRID tables on a result form at fixed pixel sizes. Each Make_Grid method first
' calls Set_GridofRowCount_TxtAll with the column count that its later Columns(n) indexing relies
' on, hides both header bands and fixes the row count. It then sets column widths and row heights
' and sizes the grid control to their sum, so the table fills the control exactly.
' Make_Grid_Bishop takes its sizes from panels instead, on this form or on frmBishop出力. Every
' method ends by making cell (0,0) current and clearing the selection.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.Math

Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    Dim Blk(10) As HensuC.Block_Para
    Public LoadSw As Integer = -1   'ロード確認スイッチ
    Dim mb_MouseEditMode As Integer = -1
    Dim Mouse_sw As Integer = -1
    Dim Raber_DispSW As Boolean = False
    Dim PZuColor(23) As Color
    Dim SmlBlk(10) As GraphicsPath

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds a 12-column, 10-row table. Columns(11) is indexed below, so the setup call must leave
    ''' at least 12 columns.
    ''' </summary>
    Public Sub Make_Grid_全体1(Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(12)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 10
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim TotalHeight As Integer = 0
        Dim TotalWidth As Integer = 0

        Grid.Columns(0).Width = 132
        Grid.Columns(1).Width = 44
        Grid.Columns(2).Width = 60
        Grid.Columns(3).Width = 44
        Grid.Columns(4).Width = 33
        Grid.Columns(5).Width = 60
        Grid.Columns(6).Width = 44
        Grid.Columns(7).Width = 33

        Grid.Columns(8).Width = 60
        Grid.Columns(9).Width = 60
        Grid.Columns(10).Width = 73
        Grid.Columns(11).Width = 35

        ' Worked sum: 132+44+60+44+33+60+44+33+60+60+73+35 gives 678 pixels of width.
        For i As Integer = 0 To Grid.ColumnCount - 1
            TotalWidth += Grid.Columns(i).Width
        Next

        ' The last row is 2 pixels taller than the others, so the height is 9×19+21 = 192.
        For i As Integer = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 19
            Else
                Grid.Rows(i).Height = 21
            End If
            TotalHeight += Grid.Rows(i).Height
        Next

        ' The totals start at 0 here, so the control is exactly the size of its cells.
        Grid.Width = TotalWidth
        Grid.Height = TotalHeight

        Grid.StandardTab = True 'tabによる移動を列方向にする
        ' Assigning CurrentCell needs at least one row, which RowCount = 10 guarantees. Clearing
        ' the cell and row selection afterwards stops the grid from showing a highlighted cell.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub

    ''' <summary>
    ''' Builds a 5-column, 10-row table laid out the same way as Make_Grid_全体1.
    ''' </summary>
    Public Sub Make_Grid_全体2(Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(5)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 10
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' These totals start at 1, not 0, which adds one spare pixel in each direction. Width
        ' comes to 1+131+60+60+60+34 = 346, and height to 1+9×19+20 = 192.
        Dim TotalHeight As Single = 1
        Dim TotalWidth As Single = 1

        Grid.Columns(0).Width = 131
        Grid.Columns(1).Width = 60
        Grid.Columns(2).Width = 60
        Grid.Columns(3).Width = 60
        Grid.Columns(4).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            TotalWidth += Grid.Columns(i).Width
        Next

        For i As Integer = 0 To Grid.Rows.Count - 1
            If i = Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 20
            Else
                Grid.Rows(i).Height = 19
            End If
            TotalHeight += Grid.Rows(i).Height
        Next

        ' The Single totals are narrowed implicitly to Integer, which Option Strict Off allows.
        Grid.Width = TotalWidth
        Grid.Height = TotalHeight

        Grid.StandardTab = True 'tabによる移動を列方向にする
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub

    ''' <summary>
    ''' DSw = 0 sizes cells from this form's Panel名称_S, PanelH_S and PanelNo1_S. Any other value
    ''' uses the matching _B panels on frmBishop出力 instead.
    ''' </summary>
    Public Sub Make_Grid_Bishop(Grid As AEC_GRID, Optional ByVal DSw As Integer = 0)
        Grid.Set_GridofRowCount_TxtAll(4)

        ' The 11-point font is set on the whole grid, so every column and row inherits it.
        Grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 10
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        Dim TotalHeight As Single = 0
        Dim TotalWidth As Single = 0

        For i As Integer = 0 To Grid.Columns.Count - 1
            If i = 0 Then
                If DSw = 0 Then
                    ' Each cell is one pixel smaller than its panel. For example, an 80-pixel
                    ' panel gives a 79-pixel column.
                    Grid.Columns(i).Width = Panel名称_S.Width - 1
                Else
                    Grid.Columns(i).Width = frmBishop出力.Panel名称_B.Width - 1
                End If

            Else
                If DSw = 0 Then
                    Grid.Columns(i).Width = PanelH_S.Width - 1
                Else
                    Grid.Columns(i).Width = frmBishop出力.PanelH_B.Width - 1
                End If

            End If

            TotalWidth += Grid.Columns(i).Width
        Next

        ' Every row, whatever its index, takes its height from the same PanelNo1 panel.
        For i As Integer = 0 To Grid.Rows.Count - 1
            If DSw = 0 Then
                Grid.Rows(i).Height = PanelNo1_S.Height - 1
            Else
                Grid.Rows(i).Height = frmBishop出力.PanelNo1_B.Height - 1
            End If
            TotalHeight += Grid.Rows(i).Height
        Next

        ' The added pixel in each direction is on top of the shrunken cell sizes.
        Grid.Width = TotalWidth + 1
        Grid.Height = TotalHeight + 1

        Grid.StandardTab = True 'tabによる移動を列方向にする
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub

    ''' <summary>
    ''' Builds a 4-column, 18-row table. The last column is 2 pixels wider, giving 60+60+60+62 =
    ''' 242, and the last row 2 pixels taller, giving 17×19+21 = 344.
    ''' </summary>
    Public Sub Make_Grid_個別ケースVH(Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(4)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 14
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 18

        Dim TotalHeight As Single = 0
        Dim TotalWidth As Single = 0

        For i As Integer = 0 To Grid.Columns.Count - 1
            If i < Grid.Columns.Count - 1 Then
                Grid.Columns(i).Width = 60
            Else
                Grid.Columns(i).Width = 62
            End If

            TotalWidth += Grid.Columns(i).Width
        Next

        For i As Integer = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 19
            Else
                Grid.Rows(i).Height = 21
            End If
            TotalHeight += Grid.Rows(i).Height
        Next

        Grid.Width = TotalWidth
        Grid.Height = TotalHeight

        Grid.StandardTab = True 'tabによる移動を列方向にする
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub

    ''' <summary>
    ''' Builds a single-row strip with 6 columns, with columns 2 and 5 centred.
    ''' </summary>
    Public Sub Make_Grid_個別ケースKT(Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(6)

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 1
        Grid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Starting from 1 gives a width of 1+59+44+33+60+44+34 = 275 and a height of 1+18 = 19.
        Dim TotalHeight As Single = 1
        Dim TotalWidth As Single = 1

        Grid.Columns(0).Width = 59
        Grid.Columns(1).Width = 44
        Grid.Columns(2).Width = 33
        Grid.Columns(3).Width = 60
        Grid.Columns(4).Width = 44
        Grid.Columns(5).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            TotalWidth += Grid.Columns(i).Width
        Next

        ' With RowCount = 1 there is only row 0, so it is sized directly rather than in a loop.
        Grid.Rows(0).Height = 18
        TotalHeight += Grid.Rows(0).Height

        Grid.Width = TotalWidth
        Grid.Height = TotalHeight

        Grid.StandardTab = True 'tabによる移動を列方向にする
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub

End Class
