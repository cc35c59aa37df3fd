' Moves one slice of a four-dimensional Double array to and from .Bbn text files. It also keeps a
' four-slot recent-file menu in step with the application's registry settings, and prepares the
' shared frmMain save dialog for .kyo, .Knt, .Bbn and .Bbk names. The slice is the block of WrkBbn
' whose first index is CNo, and the writer and reader walk the other three indices in the same
' order. SaveAs_部分係数重力式 gets a name from GetBBnFileName, asks about overwriting itself, and then
' calls the writer. UpdateFileMenu runs the list search, the registry shift and the menu reload in
' that order.
Option Strict Off
Option Explicit On
Imports System.IO

Partial Module IO


    ''' <summary>
    ''' Shows the open dialog on Kyo_PATH and passes the chosen path to Read_部分係数重力式. Returns 0 when
    ''' the read succeeds, and -1 when the user cancels or the read reports failure.
    ''' </summary>
    Public Function Open_部分係数重力式(ByVal FileName As String, ByVal WrkBbn(,,,) As Double, ByVal CNo As Integer)

        Dim DFileName As String = ""

        With frmMain.OpenFileDialog1
            .Title = "部分係数ファイルのインポート"
            .FileName = ""
            .Filter = "部分係数ファイル(*.Bbn)|*.Bbn"
            .InitialDirectory = Kyo_PATH
        End With

        If frmMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DFileName = frmMain.OpenFileDialog1.FileName
        Else
            DFileName = ""
            Return (-1)
        End If

        If Read_部分係数重力式(DFileName, WrkBbn, CNo) <> 0 Then
            Return (-1)
        End If
        Return (0)

    End Function

    ''' <summary>
    ''' Writes WrkBbn(CNo, *, *, *) after a header line and the 部分係数重力式FileVer number, with one line
    ''' per value of the second index. Write separates values with commas and WriteLine ends the
    ''' line after the last j and k. So if the third and fourth dimensions have lengths 3 and 2,
    ''' each line holds 6 values in j-major order. OpenMode.Output replaces any existing file, and
    ''' the function always returns 0.
    ''' </summary>
    Public Function Write_部分係数重力式(ByVal DataFileName As String, ByVal WrkBbn(,,,) As Double, ByVal CNo As Integer)

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer

        m = FreeFile()

        FileOpen(m, DataFileName, OpenMode.Output)
        WriteLine(m, "部分係数ファイル") : WriteLine(m, 部分係数重力式FileVer)
        For i = 0 To WrkBbn.GetLength(1) - 1
            For j = 0 To WrkBbn.GetLength(2) - 1
                For k = 0 To WrkBbn.GetLength(3) - 1
                    If j = WrkBbn.GetLength(2) - 1 And k = WrkBbn.GetLength(3) - 1 Then
                        WriteLine(m, WrkBbn(CNo, i, j, k))
                    Else
                        Write(m, WrkBbn(CNo, i, j, k))
                    End If
                Next
            Next
        Next
        FileClose(m)

        Return (0)

    End Function

    ''' <summary>
    ''' Fills WrkBbn(CNo, *, *, *) from a file in the layout Write_部分係数重力式 produces. Returns 0 on
    ''' success, and -1 when the file is missing or its version is newer than 部分係数重力式FileVer. Input
    ''' takes comma- or newline-separated fields, so line breaks only have to fall between values.
    ''' Any other error closes the file and is passed on to the caller.
    ''' </summary>
    Public Function Read_部分係数重力式(ByVal DataFileName As String, ByVal WrkBbn(,,,) As Double, ByVal CNo As Integer)

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim FileVer As Integer

        If Not System.IO.File.Exists(DataFileName) Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return (-1)
        End If

        m = FreeFile()

        FileOpen(m, DataFileName, OpenMode.Input)
        Try

        ' The header text line is skipped unread; only the version number that follows it is
        ' checked.
        LineInput(m)
        Input(m, FileVer)
        If FileVer > 部分係数重力式FileVer Then
            MsgBox(
               "現在のシステムより新しいバージョンのシステムで作成されたデータは読み込めません。" & Chr(13) &
               "データの読み込みを中止します。", MsgBoxStyle.Information, "読み込みエラー")
            FileClose(m)
            Return (-1)
        End If

        For i = 0 To WrkBbn.GetLength(1) - 1 '荷重種別
            ' A version 0 file has no block for i = 10, so that row keeps whatever WrkBbn already
            ' held, and the block for i = 11 follows straight after the block for i = 9.
            If FileVer = 0 And i = 10 Then Continue For
            For j = 0 To WrkBbn.GetLength(2) - 1 '寸法
                For k = 0 To WrkBbn.GetLength(3) - 1   '記号(安定or水平)
                    Input(m, WrkBbn(CNo, i, j, k))
                Next
            Next
        Next
        Catch
            FileClose(m)
            Throw
        End Try

        FileClose(m)

        Return (0)

    End Function

    ''' <summary>
    ''' Asks for a .Bbn name in a loop until the user picks a new name, agrees to overwrite, or
    ''' cancels, and then writes the CNo slice. Returns -1 when a file was written and 0 when the
    ''' user cancelled.
    ''' </summary>
    Public Function SaveAs_部分係数重力式(ByVal WrkBbn(,,,) As Double, ByVal CNo As Integer) As Integer

        Dim Ret As Integer

        Dim Dmy As String
        Dmy = ""

        ' Ret is 0 on entry, so the loop runs at least once, and it ends only when Ret becomes 1.
        Do While Ret = 0
            Dmy = GetBBnFileName(Dmy)
            If Dmy = "" Then
                Return (0)
            End If

            If Dir(Dmy) <> "" Then
                ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the YesNoCancel button set, which
                ' is why the result is tested against Yes and No. The name comes from the dialog's
                ' FileName, which still holds the choice GetBBnFileName returned.
                Ret = MsgBox("既存の［" & Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？", _
                             MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore, "CHECK")
                If Ret = MsgBoxResult.Yes Then
                    Ret = 1
                ElseIf Ret = MsgBoxResult.No Then
                    ' On No, the name minus its last four characters becomes the default for the
                    ' next dialog and Ret goes back to 0, so the loop asks again; for example
                    ' "C:\d\a.Bbn" becomes "C:\d\a".
                    Dmy = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                    Ret = 0
                Else
                    ' Cancel leaves without writing anything.
                    Return (0)
                End If
            Else
                Ret = 1
            End If
        Loop

        ' Dmy cannot be empty here, because an empty name returns from inside the loop.
        If Dmy <> "" Then
            Write_部分係数重力式(Dmy, WrkBbn, CNo)
            Return (-1)
        Else
            Return (0)
        End If

    End Function

    '******************************************************************************
    '*ファイル更新                                                                *
    '******************************************************************************
    Public Sub UpdateFileMenu(ByVal FileName As String)

        Dim nPos As Integer

        ' nPos comes back as 1 to 4 and tells WriteRecentFile how far to shift; the registry must
        ' be updated before GetRecentFile, because that rebuilds the menu from the registry.
        Call OnRecentFileList(FileName, nPos)

        ' 水増し登録処理 
        Call WriteRecentFile(FileName, nPos)

        ' 読み込み処理 
        GetRecentFile()

    End Sub

    '******************************************************************************
    '*すでに表示のリストに存在するか検索処理                                      *
    '******************************************************************************
    Public Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer

        Dim i As Integer

        ' The result is a Boolean converted to Integer, so it is -1 when found and 0 when not.
        ' When the name is not found, nPos is 4, so the shift drops the oldest entry.
        For i = 1 To 4 ' MRUの上限数と同じ
            If RecentFile(i).Text = FileName Then ' 同じ場合                   
                OnRecentFileList = True ' 存在している   
                nPos = i ' 一致した位置を入れる                 
                Exit Function
            End If
        Next

        ' 一致しない場合 
        OnRecentFileList = False
        nPos = 4

    End Function

    '******************************************************************************
    '*レジストリに登録処理                                                        *
    '******************************************************************************
    Public Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer)

        Dim i As Integer
        Dim str1 As String
        Dim str2 As String

        ' Each pass copies slot i-1 into slot i, from nPos down to 2. For example, with A,B,C,D
        ' stored and FileName C (nPos 3), the list becomes C,A,B,D; a new name E (nPos 4) gives
        ' E,A,B,C and D is lost. An empty entry is not copied, so its target slot keeps its old
        ' value.
        i = nPos
        Do While i > 1
            'First entry is most recent file; try to get next recent file from the registry into the 'file string. Since these are stored sequentially, retrieval will begin with first file.
            str1 = "RecentFile" & i - 1
            ' Get next recent file from registry.
            str2 = GetSetting(ThisApp, ThisKey, str1, "")
            If str2 <> "" Then
                str1 = "RecentFile" & i
                SaveSetting(ThisApp, ThisKey, str1, str2)
            End If
            i = i - 1
        Loop

        ' This is written last, so the copy into slot 2 reads the old first entry before it is
        ' replaced.
        SaveSetting(ThisApp, ThisKey, "RecentFile1", FileName)

    End Sub

    '******************************************************************************
    '*レジストリに登録処理                                                        *
    '******************************************************************************
    Public Sub GetRecentFile()

        Dim sDefault As String
        Dim i As Integer

        ' First truncate recent file list by deleting items
        ' from previous list.
        For i = 0 To 3
            ' The menu slots are numbered 1 to 4 while i runs from 0 to 3.
            RecentFile(i + 1).Text = ""
            RecentFile(i + 1).Visible = False
        Next

        ' If RecentFile has never been saved, there will be no default value. Set the return
        sDefault = GetSetting(ThisApp, ThisKey, "RecentFile1", "")
        ' With no saved history, the menu stays empty.
        If sDefault = vbNullString Then Exit Sub

        ' If RecentFile exists, read contents of entire key and save to temp arrays.
        Dim allsettings As Object

        allsettings = GetAllSettings(ThisApp, ThisKey)

        ' Finally, write information into recent file list.
        Dim max As Integer
        ' GetAllSettings returns a two-column array of key and value, and this is the last row
        ' index. Each row fills the menu slot its key names (RecentFile1 is slot 1): the rows need
        ' not come in key order (Mono's registry gives them in hash order).
        max = UBound(allsettings)
        For i = 0 To max

            ' Set Menu Item Text.
            RecentFile(CInt(Mid(allsettings(i, 0), 11))).Text = CStr(allsettings(i, 1))
            ' Make Item Visible.
            RecentFile(CInt(Mid(allsettings(i, 0), 11))).Visible = True

        Next

    End Sub

    ''' <summary>
    ''' Sets up the shared SaveFileDialog1 for a .kyo name in Kyo_DATA_PATH, starting from FileName,
    ''' and returns the chosen path or "" on cancel. OverwritePrompt is off, so a caller that must
    ''' protect an existing file has to check for it itself.
    ''' </summary>
    Public Function GetDFileName(ByVal FileName As String)

        With frmMain.SaveFileDialog1
            'タイトル
            .Title = "名前を付けて保存"
            '拡張子を指定しなかったときに，自動的に拡張子を付加するか調べる
            .AddExtension = True
            'デフォルトの拡張子を設定する
            .DefaultExt = ".kyo"
            'デフォルトで表示されるファイル名を設定する
            .FileName = FileName
            '[ファイルの種類]に表示される選択肢を指定する
            .Filter = My.Application.Info.Title & "(*.kyo)|*.kyo"

            .InitialDirectory = Kyo_DATA_PATH
            'ファイル選択後間違いがあったとき，無条件に上書きするか調べる
            .OverwritePrompt = False

        End With

        If frmMain.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return (frmMain.SaveFileDialog1.FileName)
        Else
            Return ("")
        End If


    End Function

    ''' <summary>
    ''' Uses the same dialog set-up for .Knt names in Kyo_DATA_PATH and returns the path, or "" on
    ''' cancel.
    ''' </summary>
    Public Function GetKntFileName(ByVal FileName As String)

        With frmMain.SaveFileDialog1
            'タイトル
            .Title = "組合せデータのエクスポート(名前を付けて保存)"
            '拡張子を指定しなかったときに，自動的に拡張子を付加するか調べる
            .AddExtension = True
            'デフォルトの拡張子を設定する
            .DefaultExt = ".Knt"
            'デフォルトで表示されるファイル名を設定する
            .FileName = FileName
            '[ファイルの種類]に表示される選択肢を指定する
            .Filter = "組合せデータ(*.Knt)|*.Knt"
            'ルートディレクトリに対する相対パス(0以外)で表示するか調べる
            .InitialDirectory = Kyo_DATA_PATH
            'ファイル選択後間違いがあったとき，無条件に上書きするか調べる
            .OverwritePrompt = False

        End With

        If frmMain.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return (frmMain.SaveFileDialog1.FileName)
        Else
            Return ("")
        End If


    End Function

    ''' <summary>
    ''' Uses the same pattern for .Bbn names in Kyo_PATH. SaveAs_部分係数重力式 relies on the dialog's
    ''' FileName still holding this choice after the function returns.
    ''' </summary>
    Public Function GetBBnFileName(ByVal FileName As String)

        With frmMain.SaveFileDialog1
            'タイトル
            .Title = "部分係数ファイルのエクスポート(名前を付けて保存)"
            '拡張子を指定しなかったときに，自動的に拡張子を付加するか調べる
            .AddExtension = True
            'デフォルトの拡張子を設定する
            .DefaultExt = ".Bbn"
            'デフォルトで表示されるファイル名を設定する
            .FileName = FileName
            '[ファイルの種類]に表示される選択肢を指定する
            .Filter = "部分係数ファイル(*.Bbn)|*.Bbn"
            'ルートディレクトリに対する相対パス(0以外)で表示するか調べる
            .InitialDirectory = Kyo_PATH
            'ファイル選択後間違いがあったとき，無条件に上書きするか調べる
            .OverwritePrompt = False
        End With

        If frmMain.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'ファイル名を取り出す
            Return (frmMain.SaveFileDialog1.FileName)
        Else
            Return ("")
        End If


    End Function
    ''' <summary>
    ''' Uses the same set-up for .Bbk names in Kyo_PATH and returns the path, or "" on cancel.
    ''' </summary>
    Public Function GetKuiFileName(ByVal FileName As String)

        With frmMain.SaveFileDialog1
            'タイトル
            .Title = "部分係数ファイル(杭式)のエクスポート(名前を付けて保存)"
            '拡張子を指定しなかったときに，自動的に拡張子を付加するか調べる
            .AddExtension = True
            'デフォルトの拡張子を設定する
            .DefaultExt = ".Bbk"
            'デフォルトで表示されるファイル名を設定する
            .FileName = FileName
            '[ファイルの種類]に表示される選択肢を指定する
            .Filter = "部分係数ファイル(*.Bbk)|*.Bbk"
            .InitialDirectory = Kyo_PATH
            'ファイル選択後間違いがあったとき，無条件に上書きするか調べる
            .OverwritePrompt = False
        End With

        If frmMain.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'ファイル名を取り出す
            Return (frmMain.SaveFileDialog1.FileName)
        Else
            Return ("")
        End If


    End Function

    Public Sub GetFilePath(ByVal FullPathStr As String, ByRef FPath As String, ByRef FName As String)

        Dim Strp As Integer

        ' An empty input gives an empty path and an empty name.
        If Len(FullPathStr) <= 0 Then
            FPath = "" : FName = "" : Exit Sub
        End If

        ' If no separator is found, Strp ends at 0. FPath is then "" and FName is the whole
        ' string. For example, "C:\a\b.kyo" gives "C:\a\" (with the trailing backslash) and
        ' "b.kyo"; the dialogs of Mono give "/a/b.kyo", split the same way at "/".
        For Strp = Len(FullPathStr) To 1 Step -1
            ' Scanning from the end stops at the last separator, so only the final segment goes to
            ' FName.
            If Mid(FullPathStr, Strp, 1) = "\" Or Mid(FullPathStr, Strp, 1) = "/" Then Exit For
        Next

        FPath = Mid(FullPathStr, 1, Strp)
        FName = Mid(FullPathStr, Strp + 1)

    End Sub

    ''' <summary>
    ''' Writes a small HTML page that at once redirects to PDFFile, opened at page PN, after
    ''' deleting any earlier file of that name. For example, PN 5 and "a.pdf" give
    ''' url=a.pdf#page=5&amp;pagemode=none.
    ''' </summary>
    Public Sub Write_PJHtml(ByVal PN As Integer, ByVal PDFFile As String, ByVal HTmlFile As String)

        Dim R As Integer
        Dim StrBuf As String
        R = FreeFile()
        If File.Exists(HTmlFile) Then Kill(HTmlFile)
        FileOpen(R, HTmlFile, OpenMode.Output)
        PrintLine(R, "<html lang=""ja"">")
        ' PrintLine writes in the VB runtime's encoding, which the page declares.
        PrintLine(R, "<meta http-equiv=""Content-Type"" content=""text/html; charset=" & FileIOEncoding().WebName & """>")
        StrBuf = "<meta http-equiv=""Refresh"" content=""0; url=" & PDFFile & "#page=" & PN & "&pagemode=none"">"
        PrintLine(R, StrBuf)
        PrintLine(R, "</html>")
        FileClose(R)


    End Sub


End Module
