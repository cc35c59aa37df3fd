''' <summary>
''' Copies the name and, for each grid row whose header number is positive, cells 0 and 1 through
''' funMarume at 0.001 into L(i) and P(i); rows between that fail the test leave their slots
''' untouched.
''' </summary>
Module mdlTab移動関連
    ''' <summary>
    ''' 他外力分布H・杭分布の名称とグリッド(作用力位置、分布作用力)を取得する. frmMain.Set_Grid_他外力分布Hor杭分布の逆.
    ''' 行見出しに番号がある行を有効とし、点数は最後の有効行+1.
    ''' </summary>
    Public Sub Get_Grid_他外力分布Hor杭分布(ByVal Text As TextBox, ByVal Grid As AEC_GRID, ByRef WPEtc分布 As PEtc分布Para)
        WPEtc分布.Name = Text.Text
        WPEtc分布.NP = 0
        For i As Integer = 0 To Grid.RowCount - 1
            If CInt(Val(Grid.Rows(i).HeaderCell.Value)) > 0 Then
                WPEtc分布.L(i) = funMarume(Val(Grid.Rows(i).Cells(0).Value), 0.001, 0) '作用力位置
                WPEtc分布.P(i) = funMarume(Val(Grid.Rows(i).Cells(1).Value), 0.001, 0) '分布作用力合力
                WPEtc分布.NP = i + 1
            End If
        Next
    End Sub
End Module
