''' <summary>
''' Partial factors (H19) of the pile type: BubunKui(enm部分係数杭式, Jou), with import and export of
''' *.Bbk files (a header line, then one line of the three Jou values per factor).
''' </summary>
Public Class frm部分係数H19杭
    Private Wrk(,) As Double

    Private Sub frm部分係数H19杭_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Edits go into this clone. BubunKui is written only on OK, through Copy_係数.
        Wrk = BubunKui.Clone()
        Make_Grid_係数(Grid部分係数, Enum名称(GetType(enm部分係数杭式), Wrk.GetLength(0)), 状態名)
        Set_Grid_係数(Grid部分係数, Wrk)
    End Sub

    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        ' The grid edits are stored in Wrk first because the import overwrites Wrk and then
        ' redisplays it.
        Get_Grid_係数(Grid部分係数, Wrk)
        With frmMain.OpenFileDialog1
            .Title = "部分係数ファイル(杭式)のインポート"
            .FileName = ""
            .Filter = "部分係数ファイル(*.Bbk)|*.Bbk"
            .InitialDirectory = Kyo_PATH
        End With
        If frmMain.OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim m As Integer = FreeFile()
        FileOpen(m, frmMain.OpenFileDialog1.FileName, OpenMode.Input)
        Try
        ' The header line is skipped, then three values per factor are read in Wrk row order. On a
        ' read error the file is closed and the exception rethrown, and rows already read stay in
        ' Wrk.
        LineInput(m)
        For i = 0 To Wrk.GetLength(0) - 1
            For j = 0 To 2
                Input(m, Wrk(i, j))
            Next
        Next
        Catch
            FileClose(m)
            Throw
        End Try
        FileClose(m)
        Set_Grid_係数(Grid部分係数, Wrk)
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Get_Grid_係数(Grid部分係数, Wrk)
        Dim FileName As String = GetKuiFileName("")
        ' An empty name from GetKuiFileName means nothing is written.
        If FileName = "" Then Exit Sub

        Dim m As Integer = FreeFile()
        FileOpen(m, FileName, OpenMode.Output)
        WriteLine(m, "部分係数ファイル(杭式)")
        For i = 0 To Wrk.GetLength(0) - 1
            ' Write separates values with commas and WriteLine ends the line, giving three values
            ' per factor line, the same layout the import reads.
            Write(m, Wrk(i, 0), Wrk(i, 1))
            WriteLine(m, Wrk(i, 2))
        Next
        FileClose(m)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Get_Grid_係数(Grid部分係数, Wrk)
        If Copy_係数(Wrk, BubunKui) = 1 Then DataFlg = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
