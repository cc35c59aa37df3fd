''' <summary>
''' 杭条件・支持力の「詳細」ボタンの入力ダイアログ (方法B詳細, 杭重量の入力値, 支持力計算用水位)。
''' 呼び出し側が Make_Grid で行と列を作って値を入れ、ShowDialog が OK を返したら Get_Cell で読む。
''' </summary>
Public Class frm詳細入力

    ''' <summary>
    ''' 行見出しと列見出し (幅 W) でグリッドを作り、フォームの大きさをグリッドに合わせる。
    ''' </summary>
    Public Sub Make_Grid(ByVal Title As String, ByVal 行名() As String, ByVal 列名() As String, ByVal W As Integer)
        ' GW and GH add the header size to each column width and row height. For example, a row
        ' header of 40 and two columns with W = 60 give GW = 160, so the grid is 163 wide.
        Dim GW, GH As Integer
        Text = Title
        With AeC_GRID詳細
            .Set_GridofRowCount_TxtAll(列名.Length)
            .RowCount = 行名.Length
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
            .AEC_EnterFlg = True
            GW = .RowHeadersWidth
            GH = .ColumnHeadersHeight
            For i = 0 To 列名.Length - 1
                .Columns(i).HeaderText = 列名(i)
                .Columns(i).Width = W
                GW += W
            Next
            For i = 0 To 行名.Length - 1
                .Rows(i).HeaderCell.Value = 行名(i)
                GH += .Rows(i).Height
            Next
            .Size = New Size(GW + 3, GH + 3)
            ' The client width is at least twice the Cancel button width plus 20, and 54 pixels
            ' are left below the grid.
            ClientSize = New Size(Math.Max(.Right, ButtonCancel.Width * 2 + 20) + 12, .Bottom + 54)
        End With
    End Sub

    ''' <summary>
    ''' セル (Row, Col) の値を Keta 桁に丸めて TVal に入れ、値が変わったら 1 を返す (EtcTool.GetDataFlg のセル版)。
    ''' </summary>
    Public Function Get_Cell(ByRef TVal As Double, ByVal Row As Integer, ByVal Col As Integer, ByVal Keta As Integer) As Integer
        ' Val reads the cell text, so empty or non-numeric text becomes 0. Differences of 0.00001
        ' or less count as unchanged, so TVal is kept and 0 is returned.
        Dim BVal As Double = Math.Round(Val(CStr(AeC_GRID詳細(Col, Row).Value)), Keta)
        If Math.Abs(BVal - TVal) > 0.00001 Then
            TVal = BVal
            Return 1
        End If
        Return 0
    End Function

    Public Shared Function 列名(ByVal N As Integer) As String()
        Dim s(N - 1) As String
        For i = 0 To N - 1
            ' Gives the default headings "1列目", "2列目" and so on, numbered from 1.
            s(i) = (i + 1) & "列目"
        Next
        Return s
    End Function

    Public Shared Function ケース名() As String()
        ' One name per case up to KNTMAX, each as its 1-based number followed by Kento(i).Name.
        Dim s(KNTMAX - 1) As String
        For i = 0 To KNTMAX - 1
            s(i) = (i + 1) & " " & Kento(i).Name
        Next
        Return s
    End Function

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' EndEdit commits the cell still being edited, so that Get_Cell reads the value just
        ' typed.
        AeC_GRID詳細.EndEdit()
        DialogResult = DialogResult.OK
    End Sub
End Class
