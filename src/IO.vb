' Loads, saves and compares the application's .kyo data files and .knt case files, using the open
' and save dialogs on frmMain. Opening or saving a .kyo file goes through both the stream format
' (Read_DFile or Write_DFile_Stream) and the XML model in modelData (XmlTool), on the same path.
' DataFileA.kyo under Kyo_PATH is a snapshot of the last opened or saved state. SaveCheck writes
' the current input to DataFileB.kyo and compares the two files to set DataFlg. Kyo_DATA_PATH and
' Kyo_FILE hold the current file's folder and name, and frmMain.Text carries that name or the
' untitled caption that the save routines test for.
Option Strict Off
Option Explicit On
Imports System
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Xml.Serialization
Partial Module IO
    Public RecentFile() As System.Windows.Forms.ToolStripMenuItem
    Public Const ThisApp As String = "WKYOX3"
    Public Const ThisAppWeb As String = "WKYOX1"
    Public Const ThisKey As String = "Recent Files"

    ''' <summary>
    ''' SW 0 shows the open dialog, and any other value uses FileName as given. Returns -1 when the
    ''' dialog is cancelled, 1 when Read_DFile fails, and 0 after a full load.
    ''' </summary>
    Public Function Open_DFile(SW As Integer, ByVal FileName As String)
        Dim Buff As String = ""
        If SW = 0 Then
            With frmMain.OpenFileDialog1
                .Title = "開く"
                .FileName = ""
                .Filter = My.Application.Info.Title & "(*.kyo)|*.kyo"
                .InitialDirectory = Kyo_DATA_PATH
            End With
            If frmMain.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
                Buff = "" : Open_DFile = -1
                Exit Function
            Else
                Buff = frmMain.OpenFileDialog1.FileName : Open_DFile = 0
            End If
        Else
            Buff = FileName
        End If

        ' A failed read returns before Kyo_FILE, modelData, the case selection or the snapshot are
        ' touched.
        If Read_DFile(Buff, 0) <> 0 Then
            Open_DFile = 1 : Exit Function
        End If
        ' Only a file that was read becomes the current file that 上書き保存 writes to.
        GetFilePath(Buff, Kyo_DATA_PATH, Kyo_FILE)
        XmlTool.ReadXML(Buff, modelData)
        UpdateFileMenu(Buff)
        ' Picks the first case from 0 to 9 whose Sw is 1; for example, with Sw set on cases 2 and
        ' 5, CaseNoG becomes 2. If no case has Sw set, CaseNoG keeps its previous value.
        Dim I As Integer = 0
        Do
            If Kento(I).Sw = 1 Then CaseNoG = I : Exit Do
            I = I + 1
        Loop While I <= 9

        Call frmTab壁体構成.NowKentoDisp(CaseNoG)
        ' Records the displayed case so that later radio changes on frmMain start from the loaded
        ' case.
        frmMain.OldRadio共通検討No = CaseNoG


        frmMain.SetValue()
        frmTab壁体構成.Mk_Dan_xyminmax(0)
        frmTab壁体構成.Mk_Dan_scl()

        ' Rewrites the snapshot from the data just loaded, so the next SaveCheck compares against
        ' this file rather than the previous one.
        Call Write_DFile_Stream(Kyo_PATH & "/DataFileA.kyo", 0)
        XmlTool.WriteXML(Kyo_PATH & "/DataFileA.kyo", modelData)
        frmMain.Text = My.Application.Info.Title & " Ver." & SystemVer & " - " & System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)

        Open_DFile = 0
        DataFlg = 0                 'ファイルを読み込んだのでデータフラグ解除
    End Function
    ''' <summary>
    ''' Unlike Open_DFile, the dialog shows only when DlgDspSw is 1. The file is read with
    ''' Read_DFile mode 1, and Kyo_FILE, modelData, the caption and the snapshot are left as they
    ''' are. Cancel and read failure both return -1.
    ''' </summary>
    Public Function Open_検討ケースFile(DlgDspSw As Integer, ByVal FileName As String)
        Dim Buff As String = ""
        If DlgDspSw = 1 Then
            With frmMain.OpenFileDialog1
                .Title = "組合せデータのインポート"
                .FileName = ""
                .Filter = "組合せデータ(*.Kyo;*.Knt)|*.Kyo;*.Knt"
                .InitialDirectory = Kyo_DATA_PATH
            End With
            If frmMain.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
                Buff = "" : Open_検討ケースFile = -1
                Exit Function
            Else
                Buff = frmMain.OpenFileDialog1.FileName : Open_検討ケースFile = 0
            End If
        Else
            Buff = FileName
        End If

        If Read_DFile(Buff, 1) <> 0 Then
            Open_検討ケースFile = -1 : Exit Function
        End If

        Open_検討ケースFile = 0
    End Function
    ''' <summary>
    ''' Skips one header line, then reads 26 rows for indexes 15 to 40. The first field of each row
    ''' is discarded, and the next two go into G_Nγ and G_Nq. Returns -1 without reading when the
    ''' file is missing.
    ''' </summary>
    Public Function GraphCsvRead(ByVal DataFileName As String)
        Dim LineBuff
        If System.IO.File.Exists(DataFileName) = False Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "読み込みエラー")
            GraphCsvRead = -1 : Exit Function
        End If
        Dim FileNo As Integer = FreeFile()
        FileOpen(FileNo, DataFileName, OpenMode.Input)
        LineBuff = LineInput(FileNo)
        For I As Integer = 15 To 40
            Input(FileNo, LineBuff)
            Input(FileNo, G_Nγ(I))
            Input(FileNo, G_Nq(I))
        Next
        FileClose(FileNo)
        GraphCsvRead = 0
    End Function
    '--------------------------------------------------------------------------------
    '　機能：　　データファイル(DataFileB.ky)とファイルの格納シーケンスが同一な
    '　　　　　　DataFileA.kyoとのオプション設定日付、及びバイナリを単純比較する
    '　備考：　　本関数はDataFileA.ky(実際ファイルを開いている)と
    '　　　　　　DataFileB.ky(現在の入力データ)を比較
    '--------------------------------------------------------------------------------
    Public Function SaveCheck()
        Dim Ret As Integer

        ' GetValue runs first so that DataFileB reflects the form's current input. Both formats
        ' are written, in the same order used for DataFileA, so the two files are comparable.
        frmMain.GetValue()
        Call Write_DFile_Stream(Kyo_PATH & "/DataFileB.kyo", 0)
        XmlTool.WriteXML(Kyo_PATH & "/DataFileB.kyo", modelData)
        DataFlg = File比較(Kyo_PATH & "/DataFileA.kyo", Kyo_PATH & "/DataFileB.kyo")
        ' Result: 0 when the data is unchanged or File_Save returned nonzero; 1 when File_Save
        ' returned 0 or the answer was No; 2 for any other answer.
        If DataFlg = 1 Then
            Ret = MsgBox("データは更新されています。保存しますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "保存確認")
            If Ret = MsgBoxResult.Yes Then              '保存
                If File_Save() = 0 Then
                    SaveCheck = 1
                Else
                    SaveCheck = 0
                End If
            ElseIf Ret = MsgBoxResult.No Then    'いいえ
                SaveCheck = 1
            Else
                SaveCheck = 2
            End If
        Else
            SaveCheck = 0
        End If

    End Function
    '--------------------------------------------------------------------------------
    '　機能：　　現在のファイルにデータを上書き保存する
    '　戻り値：　-1:保存した  0:保存しなかった
    '--------------------------------------------------------------------------------
    Public Function File_Save() As Integer
        ' Returns -1 only after both writes succeed. If Kyo_FILE is empty, or either write fails,
        ' it returns 0 and DataFlg and the snapshot stay as they were.
        Dim DatFile As String

        ' An untitled document is passed to SaveAs_DFile, and File_Save returns -1 only when it
        ' saved.
        If frmMain.Text = My.Application.Info.Title & " Ver." & SystemVer & " - 無題" Then
            If SaveAs_DFile() Then File_Save = -1
            Exit Function
        End If
        DatFile = Kyo_FILE
        If DatFile <> "" Then
            frmMain.GetValue()
            ' The path is built by plain concatenation, so Kyo_DATA_PATH must already end with a
            ' separator.
            DatFile = Kyo_DATA_PATH & DatFile
            If Write_DFile_Stream(DatFile, 0) <> 0 Then Exit Function
            If XmlTool.WriteXML(DatFile, modelData) <> 0 Then Exit Function
            File_Save = -1
            GetFilePath(DatFile, Kyo_DATA_PATH, Kyo_FILE)
            ' File.Copy does not overwrite an existing file, so the old snapshot is deleted first.
            ' The new snapshot makes the next SaveCheck report no change.
            If System.IO.File.Exists(Kyo_PATH & "/DataFileA.kyo") = True Then Kill(Kyo_PATH & "/DataFileA.kyo")
            System.IO.File.Copy(DatFile, Kyo_PATH & "/DataFileA.kyo")
            DataFlg = 0
        Else
            File_Save = 0
        End If

    End Function

    '--------------------------------------------------------------------------------
    '　機能：　　ファイル形式(.Kyo)にデータを出力する
    '　備考：　　
    '　戻り値：　True  ：　出力に成功した
    '　　　　　　False：　出力を取り消した、又は出力に失敗した
    '--------------------------------------------------------------------------------
    Public Function SaveAs_DFile()
        ' Starts from 無題.kyo for an untitled document, otherwise from Kyo_FILE. GetDFileName
        ' returns "" on cancel, and the function then returns False.
        Dim FileBuff As String
        Dim Ret As Integer

        If frmMain.Text = My.Application.Info.Title & " Ver." & SystemVer & " - 無題" Then
            FileBuff = "無題" & ".kyo"
        Else
            FileBuff = Kyo_FILE
        End If
        Do
            FileBuff = CStr(GetDFileName(FileBuff))
            If FileBuff = "" Then SaveAs_DFile = False : Exit Function
            ' When the chosen file exists: Yes overwrites it, No asks again, and any other answer
            ' gives up with False.
            If Dir(FileBuff) <> "" Then             '同じファイルが存在する
                Ret = MsgBox("既存の［" & Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "CHECK")

                If Ret = MsgBoxResult.Yes Then
                    Ret = 1                                 'はいなら抜ける
                ElseIf Ret = MsgBoxResult.No Then           'いいえならCDN.ファイル
                    ' The retry suggestion drops the last four characters, the extension; for
                    ' example, data.kyo is offered again as data.
                    FileBuff = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                    Ret = 0
                Else
                    SaveAs_DFile = False : Exit Function
                End If
            Else
                Ret = 1
            End If
        Loop While Ret = 0

        If FileBuff <> "" Then

            frmMain.GetValue()
            ' Either write failing returns False before the recent-file menu, current path,
            ' caption or snapshot change.
            If Write_DFile_Stream(FileBuff, 0) <> 0 Then SaveAs_DFile = False : Exit Function
            If XmlTool.WriteXML(FileBuff, modelData) <> 0 Then SaveAs_DFile = False : Exit Function
            SaveAs_DFile = True
            UpdateFileMenu(FileBuff)
            GetFilePath(FileBuff, Kyo_DATA_PATH, Kyo_FILE)
            frmMain.Text = My.Application.Info.Title & " Ver." & SystemVer & " - " & System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)
            If System.IO.File.Exists(Kyo_PATH & "/DataFileA.kyo") = True Then Kill(Kyo_PATH & "/DataFileA.kyo")
            System.IO.File.Copy(FileBuff, Kyo_PATH & "/DataFileA.kyo")
            DataFlg = 0
        Else
            SaveAs_DFile = False
        End If
    End Function
    '--------------------------------------------------------------------------------
    '　機能：　　保存形式(.Knt)にデータを出力する
    '　備考：　　
    '　戻り値：　True  ：　出力に成功した
    '　　　　　　False：　出力を取り消した、又は出力に失敗した
    '--------------------------------------------------------------------------------
    Public Function SaveAs_検討ケースFile()
        ' Follows the same dialog and overwrite loop as SaveAs_DFile, with GetKntFileName. The
        ' default name reuses the current file's base name; for example, abc.kyo suggests abc.knt.
        Dim FileBuff As String
        Dim Ret As Integer

        If frmMain.Text = My.Application.Info.Title & " Ver." & SystemVer & " - 無題" Then
            FileBuff = "無題" & ".knt"
        Else
            FileBuff = System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE) & ".knt"
        End If
        Do
            FileBuff = CStr(GetKntFileName(FileBuff))
            If FileBuff = "" Then SaveAs_検討ケースFile = False : Exit Function
            If Dir(FileBuff) <> "" Then             '同じファイルが存在する
                Ret = MsgBox("既存の［" & Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "CHECK")

                If Ret = MsgBoxResult.Yes Then
                    Ret = 1                                 'はいなら抜ける
                ElseIf Ret = MsgBoxResult.No Then           'いいえならCDN.ファイル
                    FileBuff = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                    Ret = 0
                Else
                    SaveAs_検討ケースFile = False : Exit Function
                End If
            Else
                Ret = 1
            End If
        Loop While Ret = 0

        If FileBuff <> "" Then
            frmMain.GetValue()
            ' Only the stream format is written, in mode 1, with no XML. Kyo_FILE, the caption,
            ' the recent-file menu and the snapshot are unchanged, but DataFlg is still cleared.
            If Write_DFile_Stream(FileBuff, 1) <> 0 Then SaveAs_検討ケースFile = False : Exit Function
            SaveAs_検討ケースFile = True
            DataFlg = 0
        Else
            SaveAs_検討ケースFile = False
        End If
    End Function
End Module
