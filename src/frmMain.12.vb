' Handles the main form's shutdown and several Help-menu commands. Before closing, SaveCheck may
' cancel the close unless AUTO_SW is set or SP_MODE is -1. After the form has closed, the code
' saves the version-check flag, records recent files and switches to Kyo_PATH. Depending on
' NetMode, it then logs out of the licence service and creates or deletes NetKey.DAT there. Other
' handlers open documents through ShellOpen, run AutoVerUp.exe and toggle the startup version
' check; ChkBlk confirms that at least one block is registered.
Imports WindowsApplication1.IO
Imports WindowsApplication1.Hensu

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim ExpireTime As Long
        Dim BeforeLimitDate As Boolean
        Dim BeforeLimitMode As String
        ' Persists g_VerCheckFlag under application "WKYOX3", section "Settings", so a change made
        ' with the menu toggle below is kept after the program ends.
        SaveSetting("WKYOX3", "Settings", "VerCheckFlag", g_VerCheckFlag)
        Call GetRecentFile()
        ' Making Kyo_PATH the current drive and directory is what lets the relative name
        ' "NetKey.DAT" in the Dir and Kill calls below refer to the file in that folder.
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)

        '各エンジン・シリアル
        If NetMode = 1 Then
            SP_MODE = funLogout()
        ElseIf (NetMode = 2 Or NetMode = 99) AndAlso SP_MODE > 0 Then

            ' Only modes 2 and 99 with a positive SP_MODE get here; mode 2 talks to g_WebLicense,
            ' while mode 99 writes the key file from NetKey_Limit's result.
            If NetMode = 2 Then
                SP_MODE = g_WebLicense.logout(206, "WKYV3", Srial_No, g_UserID, g_UserPass, g_UserName)

                If g_WebLicense.lock(206, "WKYV3", Srial_No, g_UserID, g_UserPass, g_UserName) Then

                    'ﾛｯｸ時間チェック

                    BeforeLimitDate = g_WebLicense.hms(206, "WKYV3", Srial_No, g_UserID, g_UserPass, g_UserName, _
                                                       ExpireTime, BeforeLimitMode, g_ModeFlag)

                    ' The key is recreated with "0" only when hms returns True and ExpireTime is
                    ' below 600; for example 599 creates it, while 600 or more leaves it alone.
                    If BeforeLimitDate And ExpireTime < 600 Then
                        Call NetKey_Create("0")
                    End If

                Else
                    ' Dir returns an empty string when the file is absent, so Kill is reached only
                    ' for an existing file and only when logout returned 1.
                    If SP_MODE = 1 And Dir("NetKey.DAT") <> "" Then Kill("NetKey.DAT")
                End If
            Else
                Call NetKey_Create(NetKey_Limit(BeforeLimitDate))
            End If
        End If

        ' Every mode except 2 and 99, including mode 1, removes the key file; modes 2 and 99 leave
        ' it to the branches above.
        If NetMode <> 2 And NetMode <> 99 Then
            If Dir("NetKey.DAT") <> "" Then Kill("NetKey.DAT")
        End If

    End Sub

    '閉じる前のチェック
    '***********************************
    '   20110928
    '   Ver04.03
    '   同時変更時は中断
    '   
    '***********************************

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim R As Integer

        ' AUTO_SW is set to True by the update handler before Application.Exit, so that shutdown
        ' skips the save prompt; SP_MODE -1 skips it too.
        If AUTO_SW = False Then
            If SP_MODE <> -1 Then
                R = SaveCheck()
                ' A SaveCheck result of 2 cancels the close, so FormClosed and its licence logout
                ' do not run.
                If R = 2 Then
                    e.Cancel = True
                    Exit Sub

                Else
                    e.Cancel = False
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Runs on MouseDown and picks the image by soil type; the previous image is disposed to
    ''' release the file that Image.FromFile keeps open, unless it is the same object just assigned.
    ''' </summary>
    Friend Sub TabPage支持層_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton支持.MouseDown, 支持層ToolStripMenuItem.MouseDown
        Dim img As Image
        If Me.RadioSasituDo.Checked Then
            img = Image.FromFile(Kyo_PATH & "/Material/mng支持力砂質土.png")
        Else
            img = Image.FromFile(Kyo_PATH & "/Material/mng支持力粘土層.png")
        End If
        Dim oldImg As Image = frmTab支持力.Pic重力式支持力.BackgroundImage
        frmTab支持力.Pic重力式支持力.BackgroundImage = img
        If oldImg IsNot Nothing AndAlso oldImg IsNot img Then oldImg.Dispose()
        frmTab支持力.Pic重力式支持力.BackgroundImageLayout = ImageLayout.Center
    End Sub

    Private Sub ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub 操作説明HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 操作説明HToolStripMenuItem.Click, ToolStripButton6.Click
        Dim F_NAME As String
        ' Relative to Kyo_PATH; a failure to open is shown as a message instead of propagating.
        F_NAME = Kyo_PATH & "\胸壁操作説明.pdf"
        Try
            ShellOpen(F_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub 商品概説GToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 商品概説GToolStripMenuItem.Click
        Dim F_NAME As String
        F_NAME = Kyo_PATH & "\胸壁商品概説.pdf"
        Try
            ShellOpen(F_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub よくあるご質問ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles よくあるご質問ToolStripMenuItem.Click
        Dim F_NAME As String
        F_NAME = "https://www.vendor-site.example/products/k24/faq.htm"
        Try
            ShellOpen(F_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub 更新履歴の確認ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 更新履歴の確認ToolStripMenuItem.Click
        Dim F_NAME As String
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)

        ' AutoVerUp.inf is read from Kyo_PATH; the first six lines are skipped and the seventh is
        ' the target passed to ShellOpen.
        FileOpen(1, "AutoVerUp.inf", OpenMode.Input)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        F_NAME = LineInput(1)
        FileClose(1)
        Try
            ShellOpen(F_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub 最新バージョンの確認ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最新バージョンの確認ToolStripMenuItem.Click
        Dim MyProcess As Process
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)
        ' Unsaved data is checked first; a SaveCheck result of 2 aborts before the updater starts.
        If SP_MODE <> -1 Then
            If SaveCheck() = 2 Then Exit Sub
        End If
        MyProcess = Process.Start("AutoVerUp.exe")
        MyProcess.WaitForExit()
        ' Exit codes 0 and 259 return normally. Code 3 sets AUTO_SW, so FormClosing does not
        ' prompt, and then ends the application. Any other code just releases the process.
        If MyProcess.ExitCode = 0 Then
            MyProcess.Close()
            MyProcess.Dispose()
            Exit Sub
        ElseIf MyProcess.ExitCode = 259 Then
            MyProcess.Close()
            MyProcess.Dispose()
            Exit Sub
        ElseIf MyProcess.ExitCode = 3 Then
            MyProcess.Close()
            MyProcess.Dispose()
            AUTO_SW = True
            Application.Exit()
            End
        End If
        MyProcess.Close()
        MyProcess.Dispose()

    End Sub

    Private Sub 起動時に最新バージョンをチェックToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 起動時に最新バージョンをチェックToolStripMenuItem.Click
        ' Flips the flag and mirrors it in the menu check mark; frmMain_FormClosed writes the
        ' value with SaveSetting.
        If g_VerCheckFlag = True Then
            g_VerCheckFlag = False
        Else
            g_VerCheckFlag = True
        End If
        起動時に最新バージョンをチェックToolStripMenuItem.Checked = g_VerCheckFlag
    End Sub

    '存在チェック
    Function ChkBlk(Optional ByVal MsgSw As Integer = 1)
        Dim errmsg As String
        Dim chk As Integer
        Dim ib As Integer
        errmsg = ""
        chk = 0
        ' Scans Blk(0) to Blk(19). If every UseFlg is 0, chk stays 0, so the function returns -1,
        ' and the message appears only when MsgSw is 1 (the default). Otherwise it returns 0.
        For ib = 0 To 19
            If Blk(ib).UseFlg <> 0 Then
                chk = 1
            End If
        Next
        If chk = 0 Then
            errmsg = errmsg & "ブロックが未登録です" & vbCrLf & _
            "ブロックを登録してください：【壁体構成】－【壁体形状】" & vbCrLf
        End If
        If errmsg <> "" Then
            If MsgSw = 1 Then
                MsgBox(errmsg & vbCrLf & "データを確認してください！", vbCritical, "データエラー")
            End If
            ChkBlk = -1
            Exit Function
        End If
        ChkBlk = 0
    End Function

End Class
