' Stand-in for AutoVerUp.exe, the maker's updater that 最新バージョンの確認 (frmMain.12.vb) starts and
' waits for. No update server is to be had here: it reports that there is no newer version and
' exits with 0 (the program ends itself only on exit code 3).
Module AutoVerUp
    Function Main() As Integer
        MsgBox("新しいバージョンはありません。" & vbCrLf & "お使いのバージョンが最新です。", MsgBoxStyle.Information, "バージョンの確認")
        Return 0
    End Function
End Module
