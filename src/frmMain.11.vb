' Runs the main window's file and calculation commands, chiefly the full calculation run that
' turns the entered data into reports. That run reads and checks the screen values and clears the
' earlier output in Kyo_PATH. It prepares per-row, per-layer section data for pile (KisoPtn 1) or
' TOKOUKIJYO foundations, writes A_DATA.CAL, waits on the modal frmCalNow, then reads A_KEKKA.CAL,
' runs Pil_Create.exe per active case and writes the reports. All steps share module-level state
' (Jo, Kui, Kento and others) and rely on ChDrive/ChDir having made Kyo_PATH the current directory
' for relative file names. New, Open, Print and recent-file Open call SaveCheck first unless
' SP_MODE is -1, and stop when it returns 2.
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Several failures jump to the TUGi label at the end, which skips both frmCalNow.Dispose and
    ''' the final CWMsg message; Exit Sub paths skip them as well.
    ''' </summary>
    Private Sub 計算帳票作成ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 計算帳票作成ToolStripMenuItem.Click, ToolStripButton4.Click

        Dim daS As KuiDanmenPara
        Dim daB As KuiDanmenPara
        Dim myFolder As String
        Dim myFile1 As String
        Dim myFile2 As String
        Dim i As Integer

        ' CWMsg is emptied so that the message at the end lists only warnings collected during
        ' this run.
        Hensu.CWMsg = ""
        ' GetValue and KyohekiCal1.Getα run before the checks, so the checks below see the values
        ' they set.
        GetValue()
        KyohekiCal1.Getα()

        ' Each check returns -1 to stop the run, in the order ChkBlk(1), errors, warnings; nothing
        ' has been deleted or written yet at this point.
        If ChkBlk(1) = -1 Then
            Exit Sub
        End If
        If ChkErrorData() = -1 Then
            Exit Sub
        End If
        If ChkWarningData() = -1 Then
            Exit Sub
        End If

        ' AtypeCal is the working copy of ATypeInput. It is forced to 0 when KisoPtn is 0 and the
        ' input is 2, and whenever KisoPtn is TOKOUKIJYO. For example, KisoPtn 1 with input 2
        ' keeps 2, while KisoPtn 0 with input 2 gives 0.
        Kui.AtypeCal = Kui.ATypeInput
        If Jo.KisoPtn = 0 And Kui.ATypeInput = 2 Then
            Kui.AtypeCal = 0
        End If
        If Jo.KisoPtn = Hensu.KISOPTN.TOKOUKIJYO Then
            Kui.AtypeCal = 0
        End If

        ' Choosing Cancel here stops before any old output is deleted, so the previous run's files
        ' stay in place.
        If (Jo.KisoPtn = Hensu.KISOPTN.TOKOUKIJYO And Yaita.CatalogSw <> 0 And Yaita.Keisiki = 0) Then
            If MsgBox("旧鋼矢板データで計算を実行しています。計算を続行しますか？" & vbCrLf &
                      "「YAITA_F.DAT」を編集することで使用データの切り替えができます。",
                      MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, "警告:Warnig Data") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' For each active case (Sw not 0) with P(7) = 1 and Siki = 9, FrCal is recomputed from UUU
        ' and the depth DL(0) minus Fr地盤高. For example, DL(0) = 10 and Fr地盤高 = 3 pass 7.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                If Kento(i).P(7) = 1 Then
                    'm   -------- <  Add 99-08-04 ｲ)改良
                    If Ha(i).Siki = 9 Then
                        Ha(i).FrCal = frmTab外力諸元.Cal_Fr(Ha(i).UUU, Kento(i).DL(0) - Ha(i).Fr地盤高, 0)
                    End If
                End If
            End If
        Next i

        ' The current drive and folder become Kyo_PATH, so every relative name used by Dir, Kill
        ' and RenameFile below resolves there.
        ChDrive(Kyo_PATH)                   '-- 99-08-04
        ChDir(Kyo_PATH)                   '-- 99-08-04
        myFile1 = "AA_SINDO.pdt"          '-- 99-08-04
        myFile2 = "AA_Sindo.BAK"          '-- 99-08-04
        ' AA_SINDO.pdt is kept only when Jo.SindoSw = 1 and 震度帳票PrnSw = 1. It is parked as .BAK,
        ' the wildcard Kill clears every other .PDT, and then it is renamed back.
        If Jo.SindoSw = 1 And 震度帳票PrnSw = 1 Then
            If Dir(myFile1) <> "" Then
                ' Any older AA_Sindo.BAK is removed first because
                ' My.Computer.FileSystem.RenameFile raises an error when the target name already
                ' exists.
                If Dir(myFile2) <> "" Then  '-- 99-08-04
                    Kill(myFile2)           '-- 99-08-04
                End If                    '-- 99-08-04
                My.Computer.FileSystem.RenameFile(myFile1, myFile2) '-- 99-08-04
            End If
        End If
        ' The old solver result and CSV files are deleted as well, so neither the existence checks
        ' after frmCalNow nor Read_PilResult can pick up output from an earlier run.
        If Dir("*.pdt") <> "" Then Kill("*.pdt") '-- 99-08-04
        ' Only a file that was parked above is renamed back; if AA_SINDO.pdt did not exist,
        ' nothing is restored.
        If Jo.SindoSw = 1 And 震度帳票PrnSw = 1 Then
            If Dir(myFile2) <> "" Then      '-- 99-08-04
                My.Computer.FileSystem.RenameFile(myFile2, myFile1) '-- 99-08-04
            End If
        End If
        ' Every Kill is guarded by Dir, which returns an empty string when nothing matches,
        ' because Kill raises an error when no file matches.
        If Dir("A_KEKKA.CAL") <> "" Then Kill("A_KEKKA.CAL")
        If Dir("A_MSVResult*.csv") <> "" Then Kill("A_MSVResult*.csv")
        If Dir("A_PilResult*.csv") <> "" Then Kill("A_PilResult*.csv")

        ' The drawing extents and scale are rebuilt before the foundation-specific preparation, in
        ' the same order the New and Open handlers use.
        frmTab壁体構成.Mk_Dan_xyminmax(0)
        frmTab壁体構成.Mk_Dan_scl()

        ' Only KisoPtn 1 and TOKOUKIJYO prepare section data; any other value, such as 0, goes
        ' straight on to writing A_DATA.CAL.
        If Jo.KisoPtn = 1 Then

            Kui.KuiLg = GetKuiLg()

            ' When KuiSyogen_InputSw is 1, each row's DL(0) takes KP(0).PA.Y. That mode also uses
            ' Soubunkatu_2 instead of Soubunkatu and skips ChkKuiSyogen.
            If KuiSyogen_InputSw = 1 Then '電算用
                For i = 0 To Kui.RetuN - 1
                    KuiSyogen_Input(i).DL(0) = KP(0).PA.Y '電算用
                Next
            End If

            ' Each pile row is combined with layers 0 to 2, and layers for which Get_Jou returns a
            ' negative value are skipped. A -1 from SetDositu_Cal or Soubunkatu_2 jumps to TUGi,
            ' while a -1 from Soubunkatu uses Exit Sub; either way the handler ends.
            For KuiRetu = 0 To Kui.RetuN - 1
                For Jou = 0 To 2
                    If Get_Jou(Jou) >= 0 Then         '-- 99-06-31
                        If SetDositu_Cal(KuiRetu, Jou) = -1 Then GoTo TUGi
                        SetFusyoku_Cal(KuiRetu)
                        If KuiSyogen_InputSw = 0 Then
                            If Soubunkatu(KuiRetu, Jou) = -1 Then
                                Exit Sub
                            End If
                        Else
                            If Soubunkatu_2(KuiRetu, Jou) = -1 Then '電算用
                                GoTo TUGi     '-- 99-06-31
                            End If '電算用
                        End If
                    End If
                Next
            Next
            'm   -------- >  Add 2000.2 帳票ﾋﾟｯﾁ追加
            For KuiRetu = 0 To Kui.RetuN - 1
                ' The report pitch is 1.0 for piles longer than 2.9999 and 0.1 otherwise; for
                ' example, a length of 3.0 gives 1.0 and 2.5 gives 0.1.
                If Kui.fnlKuiChou(KuiRetu) > 2.9999 Then Kui.MHyouPitch(KuiRetu) = 1.0# Else Kui.MHyouPitch(KuiRetu) = 0.1
            Next KuiRetu
            If KuiSyogen_InputSw = 0 Then
                If ChkKuiSyogen(-1) = -1 Then GoTo TUGi     '-- 99-06-31
            End If
            ' Q (10 by 21) and PdwHosoku are reset for all ten cases, active or not, before the
            ' section copies below.
            Dim KI As Integer, JI As Integer
            For KI = 0 To 9             '●危険箇所を求める
                For JI = 0 To 20
                    Q(KI, JI).ini() '・・・・・・・・・・リセット
                Next JI
                PdwHosoku(KI).ini()
            Next

            ' ki is the same variable as KI, because Visual Basic names ignore case. For each
            ' active case and row, t = 0 copies the FBf section and t = 1 the FAf section of the
            ' case's own layer Kento(ki).Jou into KuiDanmenCal(ki, row, t).
            For ki = 0 To 9             '●危険箇所を求める
                If Kento(ki).Sw <> 0 Then
                    For KuiRetu = 0 To Kui.RetuN - 1
                        For t = 0 To 1
                            If t = 0 Then
                                ' Each buffer is sized with ini(SouN) before Copy, both the
                                ' temporary daS and the destination KuiDanmenCal entry.
                                daS.ini(KuiDanmenFBf(KuiRetu, Kento(ki).Jou).SouN)
                                daS.Copy(KuiDanmenFBf(KuiRetu, Kento(ki).Jou)) '最小
                            Else
                                daS.ini(KuiDanmenFAf(KuiRetu, Kento(ki).Jou).SouN)
                                daS.Copy(KuiDanmenFAf(KuiRetu, Kento(ki).Jou))
                            End If
                            KuiDanmenCal(ki, KuiRetu, t).ini(daS.SouN)
                            KuiDanmenCal(ki, KuiRetu, t).Copy(daS)
                        Next t
                    Next KuiRetu
                End If
            Next ki
            ' KT_Cal and FuKekka are reset here so that the later pile-head and result steps start
            ' empty.
            KT_Cal.ini()
            FuKekka.ini()

        ElseIf Jo.KisoPtn = Hensu.KISOPTN.TOKOUKIJYO Then

            ' Here the pile length comes from Yaita.Umitankyori instead of GetKuiLg.
            Kui.KuiLg = Yaita.Umitankyori

            ' This matches the pile loop but uses Soubunkatu_Y, and it has no KuiSyogen_InputSw
            ' variant and no ChkKuiSyogen check; any -1 jumps to TUGi.
            For KuiRetu = 0 To Kui.RetuN - 1
                For Jou = 0 To 2
                    If Get_Jou(Jou) >= 0 Then         '-- 99-06-31
                        If SetDositu_Cal(KuiRetu, Jou) = -1 Then GoTo TUGi
                        SetFusyoku_Cal(KuiRetu)
                        If Soubunkatu_Y(KuiRetu, Jou) = -1 Then
                            GoTo TUGi     '-- 99-06-31
                        End If
                    End If
                Next
            Next

            For KuiRetu = 0 To Kui.RetuN - 1
                If Kui.fnlKuiChou(KuiRetu) > 2.9999 Then Kui.MHyouPitch(KuiRetu) = 1.0# Else Kui.MHyouPitch(KuiRetu) = 0.1
            Next KuiRetu

            ' KI and JI can be declared again because Dim inside an If block is scoped to that
            ' block.
            Dim KI As Integer, JI As Integer
            For KI = 0 To 9             '●危険箇所を求める
                For JI = 0 To 20
                    Q(KI, JI).ini() '・・・・・・・・・・リセット
                Next JI
                PdwHosoku(KI).ini()
            Next

            For ki = 0 To 9             '●危険箇所を求める
                If Kento(ki).Sw <> 0 Then
                    For KuiRetu = 0 To Kui.RetuN - 1
                        For t = 0 To 1
                            If t = 0 Then
                                daB.ini(KuiDanmenFBf(KuiRetu, Kento(ki).Jou).SouN)
                                daB.Copy(KuiDanmenFBf(KuiRetu, Kento(ki).Jou)) '最小
                            Else
                                daB.ini(KuiDanmenFAf(KuiRetu, Kento(ki).Jou).SouN)
                                daB.Copy(KuiDanmenFAf(KuiRetu, Kento(ki).Jou))
                            End If
                            KuiDanmenCal(ki, KuiRetu, t).ini(daB.SouN)
                            KuiDanmenCal(ki, KuiRetu, t).Copy(daB)
                        Next t
                    Next KuiRetu
                End If
            Next ki
            KT_Cal.ini()
            FuKekka.ini()

        End If

        ' A_DATA.CAL is written with a full path under Kyo_PATH; the short Sleep calls pause
        ' between file steps.
        Write_重力式VC用CSVファイル_Stream(Kyo_PATH + "\A_DATA.CAL", 0)
        Sleep(10)

        ' The working folder is set again immediately before frmCalNow opens, so it is Kyo_PATH
        ' when the dialog starts.
        ChDrive(Kyo_PATH)                '-- 99-08-04
        ChDir(Kyo_PATH)                   '-- 99-08-04

        ' frmCalNow is modal, and its EndType afterwards decides which of the three branches below
        ' runs.
        frmCalNow.ShowDialog()
        Sleep(10)

        Select Case frmCalNow.EndType
            Case Hensu.CalEndStatus.Sucess  'normaly end
                ' The result is copied into Kyo_DATA_PATH under the data file's base name,
                ' overwriting any earlier copy; for example, Kyo_FILE abc.kyo gives Kyo_DATA_PATH
                ' followed by abc.CAL.
                If File.Exists(Kyo_PATH + "\A_KEKKA.CAL") = True Then
                    Dim filename2 As String = Kyo_DATA_PATH + Path.GetFileNameWithoutExtension(Kyo_FILE) + ".CAL"
                    File.Copy(Kyo_PATH + "\A_KEKKA.CAL", filename2, True)
                    ' Read_CFile_重力式 runs for every foundation type. KisoPtn 0 then shows the
                    ' results directly, while other types also read the file with Read_CFile_杭式,
                    ' where -1 ends the handler.
                    Read_CFile_重力式(Kyo_PATH + "\A_KEKKA.CAL")
                    If Jo.KisoPtn = 0 Then
                        frm結果表示統一版.ShowDialog(Me)
                        frm結果表示統一版.Dispose()
                    Else
                        If Read_CFile_杭式(Kyo_PATH + "\A_KEKKA.CAL") = -1 Then
                            Exit Sub
                        End If
                        Sleep(10)

                        Dim j As Integer
                        Dim k As Integer
                        ' Every PZY_for_MSVR cell is reset with ini(0) before cal_etcKB runs for
                        ' each active case.
                        For i = 0 To Kyo構造体.PZY_for_MSVR.GetLength(0) - 1
                            For j = 0 To Kyo構造体.PZY_for_MSVR.GetLength(1) - 1
                                Kyo構造体.PZY_for_MSVR(i, j).ini(0) 'MSVR用に受け渡す変数の初期化
                            Next
                        Next

                        For i = 0 To 9             'MSVR,頭部水平,頭部回転バネ定数
                            If Kento(i).Sw <> 0 Then
                                Call KyohekiCal1.cal_etcKB(i)
                            End If
                        Next

                        ' Every Plk_Kaiseki entry is reset and given Type 2 before
                        ' CDataXYSet_KaisekiZu runs for each active case.
                        For i = 0 To Kyo構造体.Plk_Kaiseki.GetLength(0) - 1
                            For j = 0 To Kyo構造体.Plk_Kaiseki.GetLength(1) - 1
                                For k = 0 To Kyo構造体.Plk_Kaiseki.GetLength(2) - 1
                                    Kyo構造体.Plk_Kaiseki(i, j, k).ini()
                                    Kyo構造体.Plk_Kaiseki(i, j, k).Type = 2
                                Next
                            Next
                        Next
                        For i = 0 To 9
                            If Kento(i).Sw <> 0 Then
                                Call KyohekiCal1.CDataXYSet_KaisekiZu(i)
                            End If
                        Next

                        ' File names follow the case index; for example, case 3 gives
                        ' A_MSVResult3.csv and A_PilResult3.csv. These match the wildcard deletes
                        ' above, so no older copy remains.
                        Dim MSVFiles(9) As String
                        Dim PILFiles(9) As String
                        For i = 0 To 9
                            If Kento(i).Sw <> 0 Then
                                MSVFiles(i) = "A_MSVResult" & CStr(i) & ".csv"
                                PILFiles(i) = "A_PilResult" & CStr(i) & ".csv"
                                ' For piles with SijiSw(1) = 1 and Siji_DasetuPtn 5, the bearing
                                ' calculation runs before the MSV file is written, and any nonzero
                                ' return ends the handler.
                                If (Jo.KisoPtn = 1 And Jo.SijiSw(1) = 1 And Kui.Siji_DasetuPtn = 5) Then
                                    If Cal支持力(i, 0) <> 0 Then Exit Sub '支持力計算
                                End If
                                'm  --------- < Add 99-03-01 地中連続壁基礎2
                                Call IO.Write_MSVFile_Stream(i, Hensu.Kento(i).Jou, Jo.Kento方法, MSVFiles(i), Hensu.Kento(i).KuiV(0), Hensu.Kento(i).KuiH(0), Hensu.Kento(i).KuiM(0), Hensu.Kento(i).KuiV(1), Hensu.Kento(i).KuiH(1), Hensu.Kento(i).KuiM(1), -1, -1)
                                Sleep(10)
                                'm  --------- >
                            End If
                        Next

                        Dim exitCode As Integer
                        Dim process As Process
                        For i = 0 To 9
                            If Kento(i).Sw <> 0 Then
                                ' One Pil_Create.exe runs per active case, strictly one after
                                ' another. The loop polls HasExited every 10 ms on the UI thread,
                                ' and the relative csv names rely on the current folder being
                                ' Kyo_PATH.
                                process = System.Diagnostics.Process.Start(Kyo_PATH + "\Pil_Create.exe", MSVFiles(i) + " " + PILFiles(i))
                                Do While True
                                    If process.HasExited Then
                                        exitCode = process.ExitCode
                                        ' Exit code 1 only shows a message. The loop continues,
                                        ' and Read_PilResult below decides whether the run stops.
                                        If exitCode = 1 Then
                                            MsgBox("ExitCode = 1 [Pil_Create.exe異常終了]")
                                        End If
                                        process.Close()
                                        process.Dispose()
                                        Exit Do
                                    End If
                                    Sleep(10)
                                Loop
                            End If
                        Next

                        For i = 0 To 9
                            If Kento(i).Sw <> 0 Then
                                ' Each case's A_PilResult file is read back, and -1 ends the
                                ' handler before any report is written.
                                If Read_PilResult(i, PILFiles(i)) = -1 Then
                                    Exit Sub
                                End If
                                Sleep(10)
                            End If
                        Next

                        ' For CalPtn 0 or 1 with AtypeCal 1, every row whose t = 1 section has
                        ' paraLD below 10 is listed. For example, case index 2, row 0 adds
                        ' 検討ケース3[１列目]. MessageLoW has labels only for rows 0 to 5.
                        If (Kui.CalPtn = 0 Or Kui.CalPtn = 1) And Kui.AtypeCal = 1 Then
                            Dim msg As String = ""
                            Dim MessageLoW(5) As String
                            MessageLoW(0) = "[１列目]"
                            MessageLoW(1) = "[２列目]"
                            MessageLoW(2) = "[３列目]"
                            MessageLoW(3) = "[４列目]"
                            MessageLoW(4) = "[５列目]"
                            MessageLoW(5) = "[６列目]"

                            For i = 0 To 9
                                If Kento(i).Sw <> 0 Then
                                    For RetuN = 0 To Kui.RetuN - 1
                                        Dim Tu As Integer = 1
                                        If KuiDanmenCal(i, RetuN, Tu).paraLD < 10 Then 'add m 99-08-04
                                            msg += "検討ケース" + CStr(i + 1) + MessageLoW(RetuN) + vbCrLf
                                        End If '---------------
                                    Next
                                End If
                            Next

                            If msg <> "" Then
                                ' Any answer other than OK ends the handler here, before the
                                ' reports are written.
                                If MsgBox(msg + vbCrLf + "でD/L<10となりました。計算を続行しますか", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "警告:Warnig") <> MsgBoxResult.Ok Then
                                    Exit Sub '---------------
                                End If
                            End If
                        End If

                        ' For both steel-pipe calculation types, Cal_kokn and Nkr_kokn run for
                        ' indexes 0 and 1, ahead of the report printing.
                        If Kui.CalPtn = Hensu.CalKeisanType.Kokan_ShortC Or Kui.CalPtn = Hensu.CalKeisanType.Kokan_LongC Then 'add m 99-08-04
                            For i = 0 To 1
                                Call Cal_kokn(i) 'add m 99-08-04
                                Call Nkr_kokn(i)
                            Next
                        End If

                        ' The report routine is chosen by CalPtn and then by KisoPtn. In the Chan
                        ' branch, only KisoPtn 1 and TOKOUKIJYO produce output; the other branches
                        ' use the 矢板 variant for any KisoPtn other than 1.
                        If Kui.CalPtn = Hensu.CalKeisanType.Kokan_ShortC Or Kui.CalPtn = Hensu.CalKeisanType.Kokan_LongC Then
                            If Jo.KisoPtn = 1 Then
                                Call PrnCSチャン.Prn検討ケース毎の算定CS() 'add m 99-08-04
                            Else
                                Call PrnCSチャン.Prn検討ケース毎の算定CS_矢板()
                            End If
                        ElseIf Kui.CalPtn = Hensu.CalKeisanType.Chan Then
                            If Jo.KisoPtn = 1 Then
                                Call PrnCSチャン.Prn検討ケース毎の算定チャン()
                            ElseIf Jo.KisoPtn = Hensu.KISOPTN.TOKOUKIJYO Then
                                Call PrnCSチャン.Prn検討ケース毎の算定チャン_矢板()
                            End If
                        ElseIf Kui.CalPtn = Hensu.CalKeisanType.Henkei_KeisyaF Or Kui.CalPtn = Hensu.CalKeisanType.Haichi Then
                            If Jo.KisoPtn = 1 Then
                                Call Prn変位フレーム.Prn検討ケース毎の算定変位フレーム()
                            Else
                                Call Prn変位フレーム.Prn検討ケース毎の算定変位フレーム_矢板()
                            End If
                        End If

                        ' SijiSw is indexed by the current KisoPtn. Cal支持力 runs for each active
                        ' case, and a nonzero return ends the handler before Prn支持力 and
                        ' Prn負の周面摩擦Main.
                        If Jo.SijiSw(Jo.KisoPtn) = 1 Then
                            For i = 0 To 9
                                If Kento(i).Sw <> 0 Then
                                    Dim ret As Integer
                                    ret = Cal支持力(i, 0)
                                    If ret <> 0 Then Exit Sub
                                End If
                            Next
                            Prn支持力()
                            Prn負の周面摩擦Main()
                        End If

                        ' Only piles get the pile-head calculation, and its report is printed only
                        ' when KT_RootSw is 1.
                        If Jo.KisoPtn = 1 Then
                            Call Prn杭頭部の結合計算.Cal杭頭部()
                            If Kui.KT_RootSw = 1 Then
                                Call Prn杭頭部の結合計算.Prn杭頭部()
                            End If
                        End If
                        Call PrnKui結果一覧()
                        frm結果表示統一版.ShowDialog(Me)
                        frm結果表示統一版.Dispose()
                    End If
                    ' The check sheet is written for all foundation types, after the result window
                    ' has closed.
                    Call PrnCheckSheet.WriteCheckSheet()                              'add 99-08-06 m
                    Sleep(10)
                    ' 鋼矢板エクスポート
                    If Jo.KisoPtn <> 0 And Kui.KExportSw = 1 Then
                        '' ファイルの存在を確認
                        For i = 0 To 2
                            KoYaExport(i).ini()
                        Next
                        Dim No As Integer = Set_ExportKNo()
                        '' データ出力
                        If No >= 0 Then
                            Call Calエクスポート用作用力算出()
                            IO.Write_IYK_Para_Stream(Kyo_DATA_PATH + Path.GetFileNameWithoutExtension(Kyo_FILE) + ".CSV")
                            IO.Write_IYK_Stream(Kyo_DATA_PATH + Path.GetFileNameWithoutExtension(Kyo_FILE) + ".IYK")
                        End If
                    End If
                End If
            ' After Stop, any existing A_KEKKA.CAL is shown as it is, without being read or
            ' reported here.
            Case Hensu.CalEndStatus.EndButton  'clicl stop button
                If File.Exists(Kyo_PATH + "\A_KEKKA.CAL") = True Then
                    frm結果表示統一版.ShowDialog(Me)
                    frm結果表示統一版.Dispose()
                End If
            Case Hensu.CalEndStatus.Canncel
                ' After Cancel, the result file is deleted, so 結果表示 afterwards reports that there
                ' is no result.
                If File.Exists(Kyo_PATH + "\A_KEKKA.CAL") = True Then
                    Kill(Kyo_PATH + "\A_KEKKA.CAL")
                End If
        End Select

        ' Only paths that finish the Select Case reach this Dispose; every Exit Sub and GoTo TUGi
        ' bypasses it.
        frmCalNow.Dispose()                       '-- 99-08-04

        If CWMsg <> "" Then
            MsgBox(CWMsg + vbCrLf + "帳票を確認してください", MsgBoxStyle.Exclamation, "確認")
        End If
' This is the jump target for the GoTo TUGi failures above; it simply ends the handler.
TUGi:
    End Sub

    Private Sub 結果表示ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 結果表示ToolStripMenuItem.Click

        ' The result window opens only when A_KEKKA.CAL is in Kyo_PATH, such as after a normal end
        ' or Stop.
        If File.Exists(Kyo_PATH + "\A_KEKKA.CAL") = True Then
            frm結果表示統一版.ShowDialog(Me)
            frm結果表示統一版.Dispose()
        Else
            MsgBox("表示する計算結果がありません", MsgBoxStyle.Information, "確認")
        End If

    End Sub

    Private Sub 新規作成NToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 新規作成NToolStripMenuItem.Click, ToolStripButton1.Click

        ' When SP_MODE is -1, the save prompt is skipped; otherwise a SaveCheck result of 2
        ' cancels the new file.
        If SP_MODE = -1 Then GoTo SkipExit
        If SaveCheck() = 2 Then
            Exit Sub
        End If

SkipExit:
        Me.Text = My.Application.Info.Title + " Ver." & SystemVer + " - 無題"
        ' A client rectangle's Left and Top are always 0, so the drawing range runs from 0 to
        ' PicMain's width and height.
        zx_min = frmTab壁体構成.PicMain.ClientRectangle.Left
        zx_max = frmTab壁体構成.PicMain.ClientRectangle.Width
        zy_min = frmTab壁体構成.PicMain.ClientRectangle.Top
        zy_max = frmTab壁体構成.PicMain.ClientRectangle.Height
        ' Syokika and InitModelData reset the data, and 組合せ.ini in Kyo_PATH, when present, is
        ' loaded afterwards as the case file.
        Call Syokika()
        XmlTool.InitModelData()
        If File.Exists(Kyo_PATH + "\組合せ.ini") = True Then
            Call Open_検討ケースFile(0, Hensu.Kyo_PATH + "\組合せ.ini")
        End If

        frmTab壁体構成.Mk_Dan_xyminmax(0)
        frmTab壁体構成.Mk_Dan_scl()
        Call SetValue()
        ToolStrip2ClickAction(TabControl設計)

        ' The working copy DataFileA.kyo in Kyo_PATH is rewritten to match the data just reset,
        ' once the drawing and the pages have set theirs (as after 開く).
        Write_DFile_Stream(Kyo_PATH + "/DataFileA.kyo", 0)
        XmlTool.WriteXML(Kyo_PATH + "/DataFileA.kyo", modelData)
        ' The computed-value labels on the load page show ---- until a new calculation fills them.
        frmTab外力諸元.LblIitamax.Text = "----"
        frmTab外力諸元.LblFrCal.Text = "----"

    End Sub

    Private Sub 開くOToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 開くOToolStripMenuItem.Click, ToolStripButton2.Click

        If SP_MODE = -1 Then GoTo skip矢板スライド
        If SaveCheck() = 2 Then Exit Sub
skip矢板スライド:
        ' A nonzero return from Open_DFile means nothing was opened, so the drawing and
        ' DataFileA.kyo are left untouched.
        If Open_DFile(0, "") <> 0 Then Exit Sub ' 99-08-04
        frmTab壁体構成.Mk_Dan_xyminmax(0)
        frmTab壁体構成.Mk_Dan_scl()
        frmTab壁体構成.PicMain.Refresh()
        ToolStrip2ClickAction(frmTab壁体構成.TabControl壁体)
        ' The working copy is rewritten from the opened data, in both the stream form and the XML
        ' form of modelData.
        Write_DFile_Stream(Kyo_PATH + "/DataFileA.kyo", 0)
        XmlTool.WriteXML(Kyo_PATH + "/DataFileA.kyo", modelData)

    End Sub

    Private Sub 上書き保存SToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 上書き保存SToolStripMenuItem.Click, ToolStripButton3.Click

        Call File_Save()

    End Sub

    Private Sub 名前を付けて保存AToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 名前を付けて保存AToolStripMenuItem.Click

        Call SaveAs_DFile()

    End Sub

    Private Sub 帳票印刷PToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 帳票印刷PToolStripMenuItem.Click, ToolStripButton5.Click

        ChDrive(Kyo_PATH)                   '-- 99-08-04
        ChDir(Kyo_PATH)                   '-- 99-08-04

        ' The viewer is started only if at least one .pdt report exists in Kyo_PATH, and the save
        ' check comes after that test.
        If Dir("*.pdt") = "" Then               '-- 99-08-04
            MsgBox("表示する帳票がありません", MsgBoxStyle.Information, "確認")
            Exit Sub                        '-- 99-08-04
        End If                            '-- 99-08-04
        If SP_MODE = -1 Then GoTo Skip
        If SaveCheck() = 2 Then Exit Sub
Skip:
        Dim proc As Process
        ' The viewer is waited on by polling every 10 ms, so this window stays busy until the
        ' viewer exits.
        proc = Process.Start(Kyo_PATH + "\ViewAEC2007.exe", "/NotEdit /PDTOPEN")
        Do While True
            If proc.HasExited Then
                proc.Close()
                proc.Dispose()
                Exit Do
            End If
            Sleep(10)
        Loop

    End Sub

    Private Sub MenuItem_RecentFile01_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click, MenuItem_RecentFile05.Click

        Dim s1 As String
        Dim i1, i2 As Integer

        ' The index comes from the control name: Mid from character 20 takes the two digits. For
        ' example, MenuItem_RecentFile03 gives 03, which becomes index 2.
        i1 = Val(Mid(sender.name, 20)) - 1
        If File.Exists(RecentFile(i1).Text) = False Then
            MsgBox(RecentFile(i1).Text + "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            ' A missing file's registry entry is deleted, and each later non-empty entry up to 4
            ' moves down one slot. For example, removing 1 moves entries 2, 3 and 4 to 1, 2 and 3;
            ' GetRecentFile then reloads the menu.
            DeleteSetting("WKYOX3", "Recent Files", "RecentFile" & i1)
            For i = i1 + 1 To 4
                s1 = GetSetting("WKYOX3", "Recent Files", "RecentFile" & i, "")
                If s1 <> "" Then
                    SaveSetting("WKYOX3", "Recent Files", "RecentFile" & (i - 1), s1)
                    DeleteSetting("WKYOX3", "Recent Files", "RecentFile" & i)
                End If
            Next i
            GetRecentFile()
            Exit Sub
        End If

        If SP_MODE = -1 Then GoTo Skip1
        If SaveCheck() = 2 Then Exit Sub
Skip1:
        ' Mode 1 opens the given path, and a nonzero return stops the handler. This path refreshes
        ' the picture and tabs but does not rewrite DataFileA.kyo.
        i2 = Open_DFile(1, RecentFile(i1).Text)
        If i2 <> 0 Then Exit Sub
        frmTab壁体構成.PicMain.Refresh()
        Call ToolStrip2ClickAction(frmTab壁体構成.TabControl壁体)
    End Sub

    Private Sub システムの終了XToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles システムの終了XToolStripMenuItem.Click
        ' Close goes through the form's normal closing sequence rather than ending the application
        ' directly.
        Close()
    End Sub

End Class
