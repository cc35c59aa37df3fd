' Loads one data file into the program's module-level records by reading a text file in strict
' sequence with the VB runtime Input and LineInput calls. The integer data version read first
' decides, section by section, which fields exist in the file and which fields get defaults or
' values derived from fields already read. Flags read early from Kento (Hou, Jou, P(7), P(8))
' later decide whether some records are in the file and where they are stored. Every read must
' stay in the order the file holds, or all later values shift into the wrong fields. Read_DFile
' returns 0 on success and -1 when the file is missing or refused for its version; a non-zero WFlg
' stops after the Kento block. Any runtime error while reading closes the file and is thrown again
' to the caller.
Partial Module IO
    'dataファイルの読込み
    'wflg=0:通常
    '   =1:エディタにてデータを再度読込んでデータ変更をチェック比較用
    '                       0          :正常
    '                       (else) -1  :異常（読込不可）
    Public Function Read_DFile(ByVal DataFileName As String, Optional ByVal WFlg As Integer = 0) As Object

        ' i, ii, j and k are loop counters, but j and k are also used to hold flags read from the
        ' file. Their value between sections therefore matters, and they are reset before those
        ' reads. II later in the code is the same variable as ii, because Visual Basic names are
        ' not case-sensitive.
        Dim i, ii, NenFlg, j, k As Integer
        Dim III, Mi, Jj, lMoji, Hm, LimitN As Integer
        Dim DatTitle As String
        Dim TMP_V As Double        '一時変数
        Dim TMP_I As Integer
        Dim DFileVerRead, KFileVerRead As Integer
        Dim DKuiBy As Integer
        Dim NN, SnpN As Integer
        Dim DsX, DsY, SnpX, SnpY As Double
        Dim EtcIdx As Integer
        ' Temporary 3-by-2 table, indexed by Kento(i).Jou and by side (0 or 1). Files older than
        ' 1.06 fill it, and it is then used to derive Doa.ωKnt.
        Dim h(,) As Double

        Dim FileNum As Integer

        ' The file's existence is checked before FileOpen, so on this path no file number is taken
        ' and no global data is touched.
        If System.IO.File.Exists(DataFileName) = False Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", vbCritical, "読み込みエラー")
            Read_DFile = -1
            Exit Function
        End If

        'フリー番号を取得
        DatTitle = ""
        ' FreeFile gives a file number that is not in use. Every exit after FileOpen closes it
        ' again: the version-refusal returns, the editor-mode return, the normal end and the Catch
        ' block all do so.
        FileNum = FreeFile()

        'ファイル読込み開始
        FileOpen(FileNum, DataFileName, OpenMode.Input)
        ' All reads sit inside this Try. A truncated or malformed file raises an error partway
        ' through, and the Catch closes the file number. Fields assigned before the failing read
        ' keep their new values.
        Try

        ' First number in the file: the data version, an integer such as 405 for Ver 4.05
        ' (matching the code's own version comments). Every later DFileVerRead test compares
        ' against this value.
        Input(FileNum, DFileVerRead)

        ' Second header number. The shown code uses it only for the checks in editor mode (WFlg
        ' non-zero).
        Input(FileNum, KFileVerRead)

        If DFileVerRead >= 304 Then
            DatTitle = LineInput(FileNum)
        End If


        '確認
        If WFlg = 0 Then      'データ読込みでは新しすぎる場合エラー文出力
            ' In normal mode a file newer than DFileVer is refused with a message and -1. For
            ' example, if DFileVer held 411, a file marked 412 stops here and one marked 411 goes
            ' on. Syokika is called only after this check passes.
            If DFileVerRead > DFileVer Then
                MsgBox("現在のシステムより新しいバージョンのシステムで作成されたデータは読み込めません。" & vbCr & _
                        "データの読み込みを中止します。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "読み込みエラー")
                FileClose(FileNum)
                Read_DFile = -1
                Exit Function
            End If
            'ワーク変数初期化 (a refused file leaves the data as it was)
            Syokika()
        Else                  'データエディタでは古すぎるか新しすぎる場合中止
            ' In editor mode the second header number is checked instead. Values of -3 or less are
            ' refused silently, with no message, and values above KFileVer are refused with the
            ' same message as normal mode. Syokika is not called in this mode, so only the Kento
            ' fields read below change.
            If KFileVerRead <= -3 Then
                FileClose(FileNum)
                Read_DFile = -1
                Exit Function
            End If
            If KFileVerRead > KFileVer Then
                MsgBox("現在のシステムより新しいバージョンのシステムで作成されたデータは読み込めません。" & vbCr & _
                        "データの読み込みを中止します。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "読み込みエラー")
                FileClose(FileNum)
                Read_DFile = -1
                Exit Function
            End If
        End If

        ' FuSijisouTuikaSw depends only on the file version. For example, a file of version 304
        ' sets it to 1 and a file of version 305 or newer leaves it at 0.
        FuSijisouTuikaSw = 0   '直接（鉛直）成分タブを作る
        If DFileVerRead < 305 Then FuSijisouTuikaSw = 1      ' Ver3.05で追加した成分追加


        ' Header line in front of the ten Kento records; only its position in the stream matters.
        DatTitle = LineInput(FileNum)


        '工軸
        For i = 0 To 9
            ' Ten Kento records in a row. Each has Sw, a whole-line Name, then Hou and Jou, then
            ' up to 23 P values. Hou, Jou, P(7) and P(8) decide later how other sections are read.
            Input(FileNum, Kento(i).Sw)
            Kento(i).Name = LineInput(FileNum)
            Input(FileNum, Kento(i).Hou)
            Input(FileNum, Kento(i).Jou)
            For ii = 0 To 22
                ' Number of P values in the file by version: from 405, 23 (P(0) to P(22)); from
                ' 200, 22; from 100, 19; from 8, 16; from 5, 15; version 4, 13; below 4, 11. Slots
                ' the file does not have are set to 0, so later tests on P(7) and P(8) see 0
                ' rather than stale data.
                If DFileVerRead >= 405 Then ' ver 4.05
                    Input(FileNum, Kento(i).P(ii))
                Else
                    If DFileVerRead >= 200 Then      'Ver.2.0
                        If ii <= 21 Then
                            Input(FileNum, Kento(i).P(ii))
                        Else
                            Kento(i).P(ii) = 0
                        End If
                    ElseIf DFileVerRead >= 100 Then   'Ver.1.0
                        If ii <= 18 Then
                            Input(FileNum, Kento(i).P(ii))
                        Else
                            Kento(i).P(ii) = 0
                        End If
                    ElseIf DFileVerRead >= 8 Then
                        If ii <= 15 Then
                            Input(FileNum, Kento(i).P(ii))
                        Else
                            Kento(i).P(ii) = 0
                        End If
                    ElseIf DFileVerRead >= 5 Then
                        If ii <= 14 Then
                            Input(FileNum, Kento(i).P(ii))
                        Else
                            Kento(i).P(ii) = 0
                        End If
                    ElseIf DFileVerRead >= 4 Then
                        If ii <= 12 Then
                            Input(FileNum, Kento(i).P(ii))
                        Else
                            Kento(i).P(ii) = 0
                        End If
                    Else
                        If ii <= 10 Then
                            Input(FileNum, Kento(i).P(ii))
                        Else
                            Kento(i).P(ii) = 0
                        End If
                    End If
                End If
            Next
            ' Files below version 8 have no value at P(8). Values from P(8) to P(17) move up one
            ' slot, starting from the top so that nothing is overwritten before it is copied, and
            ' P(8) becomes 0. For example, in a version-5 file the old P(8) to P(14) end up in
            ' P(9) to P(15), and P(16) to P(18) get the zeros that were in P(15) to P(17).
            If DFileVerRead < 8 Then
                For ii = 18 To 9 Step -1
                    Kento(i).P(ii) = Kento(i).P(ii - 1)
                Next
                Kento(i).P(8) = 0
            End If
        Next


        ' Editor mode ends here with 0. Nothing after the Kento block is read, and the rest of the
        ' file is not checked.
        If WFlg <> 0 Then '読み込みエディタの場合ここで終了
            FileClose(FileNum)
            Read_DFile = 0
            Exit Function
        End If


        ' Header line in front of the DL and DLPtn values; it is skipped.
        DatTitle = LineInput(FileNum)        '項目行

        '断面力の項目
        If DFileVerRead >= 402 Then   'Ver 4.02
            For i = 0 To 9
                For ii = 0 To 12
                    Input(FileNum, Kento(i).DL(ii))
                Next
            Next
            For i = 0 To 9
                For ii = 0 To 12
                    ' DLPtn(0), DLPtn(1) and DLPtn(4) are never in the file, so they keep whatever
                    ' value they had before this call.
                    If ii = 0 Or ii = 1 Or ii = 4 Then
                        '　未設定のため読込まない
                    Else
                        Input(FileNum, Kento(i).DLPtn(ii))
                    End If
                Next
            Next
        ElseIf DFileVerRead >= 111 Then ' Ver 1.11
            For i = 0 To 9
                For ii = 0 To 9
                    Input(FileNum, Kento(i).DL(ii))
                Next
            Next
            For i = 0 To 9
                For ii = 0 To 9
                    If ii = 0 Or ii = 1 Or ii = 4 Then
                        '　未設定のため読込まない
                    Else
                        Input(FileNum, Kento(i).DLPtn(ii))
                    End If
                Next
            Next
        ElseIf DFileVerRead >= 103 Then ' Ver 1.03
            For i = 0 To 9
                For ii = 0 To 6
                    Input(FileNum, Kento(i).DL(ii))
                Next
            Next
            For i = 0 To 9
                Input(FileNum, Kento(i).DLPtn(2))
                Input(FileNum, Kento(i).DLPtn(3))
                Input(FileNum, Kento(i).DLPtn(5))
                Input(FileNum, Kento(i).DLPtn(6))
            Next

        Else
            For i = 0 To 9
                For ii = 0 To 5   'Ver1.00
                    Input(FileNum, Kento(i).DL(ii))
                Next
            Next
            For i = 0 To 9
                'Ver1.00
                Input(FileNum, Kento(i).DLPtn(2))
                Input(FileNum, Kento(i).DLPtn(3))
                Input(FileNum, Kento(i).DLPtn(5))
            Next
        End If


        DatTitle = LineInput(FileNum)
        ' Jo.GName takes a whole line, so it may contain commas that Input would treat as
        ' separators.
        Jo.GName = LineInput(FileNum)

        ' Files older than version 6 have no Kento方法 field, and it is set to 0.
        If DFileVerRead >= 6 Then
            Input(FileNum, Jo.Kento方法)
        Else
            Jo.Kento方法 = 0
        End If
        ' From version 2 there are three Anzen sets (indices 0 to 2), each with TenHsin, followed
        ' by TenHensinSw. SijiNendo is present only from version 6. Below version 6,
        ' Anzen.SijiNendo is not assigned here.
        If DFileVerRead >= 2 Then
            For i = 0 To 2
                Input(FileNum, Anzen.Katu(i))
                Input(FileNum, Anzen.Ten(i))
                Input(FileNum, Anzen.TenHsin(i))
                Input(FileNum, Anzen.SijiSuna(i))
                If DFileVerRead >= 6 Then
                    Input(FileNum, Anzen.SijiNendo(i))
                End If
                Input(FileNum, Anzen.Tansi(i))
            Next
            Input(FileNum, TenHensinSw)
        Else
            For i = 0 To 1
                Input(FileNum, Anzen.Katu(i))
                Input(FileNum, Anzen.Ten(i))
                Input(FileNum, Anzen.SijiSuna(i))
                Input(FileNum, Anzen.Tansi(i))
            Next
            ' Files older than version 2 hold only two Anzen sets. Set 2 is filled from set 1, and
            ' TenHensinSw is forced to 0.
            Anzen.Katu(2) = Anzen.Katu(1)
            Anzen.Ten(2) = Anzen.Ten(1)
            Anzen.SijiSuna(2) = Anzen.SijiSuna(1)
            Anzen.Tansi(2) = Anzen.Tansi(1)
            TenHensinSw = 0
        End If
        Input(FileNum, Myu)
        Input(FileNum, KatuSw)
        Input(FileNum, TenSw)

        ' e0Sw is present only from version 7; older files get 0.
        If DFileVerRead >= 7 Then
            Input(FileNum, e0Sw)      '土圧E0
        Else
            e0Sw = 0
        End If

        Input(FileNum, Jo.SijiSw(0))
        ' Jo.SijiSw by version: from 401, all three are read; from 100, indices 0 and 1 are read
        ' and index 2 is 0; below 100, index 1 copies index 0 and index 2 is 0.
        If DFileVerRead >= 401 Then
            Input(FileNum, Jo.SijiSw(1))
            Input(FileNum, Jo.SijiSw(2))
        ElseIf DFileVerRead >= 100 Then
            Input(FileNum, Jo.SijiSw(1))
            Jo.SijiSw(2) = 0
        Else
            Jo.SijiSw(1) = Jo.SijiSw(0)
            Jo.SijiSw(2) = 0
        End If

        Input(FileNum, Siji.SijiDHSw)
        ' The three switches appear together from version 4. Older files get 0 for all of them.
        If DFileVerRead >= 4 Then
            Input(FileNum, Siji.Suna_NendoSw)
            Input(FileNum, Jo.BlockEnchoSw)   'Block延長
            Input(FileNum, BishopOutSw)      'Bishop出力
        Else
            Siji.Suna_NendoSw = 0
            Jo.BlockEnchoSw = 0
            BishopOutSw = 0
        End If
        ' Jo.SindoSw exists only from version 300. For older files it is not assigned by this
        ' reader.
        If DFileVerRead >= 300 Then
            Input(FileNum, Jo.SindoSw)
        End If
        ' Sindo(1) and Sindo(2) first copy Sindo(0) and are then overwritten when the file has
        ' them. For example, a version-150 file reads Sindo(1), while Sindo(2) stays equal to
        ' Sindo(0).
        Input(FileNum, Jo.Sindo(0))
        Jo.Sindo(1) = Jo.Sindo(0)
        Jo.Sindo(2) = Jo.Sindo(0)
        If DFileVerRead >= 100 Then
            Input(FileNum, Jo.Sindo(1))
        End If
        If DFileVerRead >= 207 Then
            Input(FileNum, Jo.Sindo(2))
        End If
        'Ver 4.06
        If DFileVerRead >= 406 Then
            Input(FileNum, Jo.SindoPtn)
            Input(FileNum, Jo.SindoTsSw)
        Else
            ' Defaults for files older than 406: SindoPtn is 1 and SindoTsSw is 0.
            Jo.SindoPtn = 1
            Jo.SindoTsSw = 0
        End If

        ' TJ values come next: W, then two sets of Dosou H/S/W.
        Input(FileNum, TJ.W)

        For i = 0 To 1
            Input(FileNum, TJ.DosouH(i))
            Input(FileNum, TJ.DosouS(i))
            Input(FileNum, TJ.DosouW(i))
        Next
        ' The second Dosou set (H2, S2, W2) exists only from version 3. For older files it is not
        ' assigned here.
        If DFileVerRead >= 3 Then
            For i = 0 To 1
                Input(FileNum, TJ.DosouH2(i))
                Input(FileNum, TJ.DosouS2(i))
                Input(FileNum, TJ.DosouW2(i))
            Next
        End If
        ' Five pairs of SijiS and SijiW, with no version condition.
        For i = 0 To 4
            Input(FileNum, TJ.SijiS(i))
            Input(FileNum, TJ.SijiW(i))
        Next

        Input(FileNum, Jo.MaruSw)                 '○で表示
        ' Jo.WXYSw and Jo.KhAllFlg exist only from version 407. For older files they are not
        ' assigned here.
        If DFileVerRead >= 407 Then
            Input(FileNum, Jo.WXYSw)
            Input(FileNum, Jo.KhAllFlg)
        End If

        ' Header line in front of the Ha and Yo section.
        DatTitle = LineInput(FileNum)

        ' Before version 304 the file holds one Ha set and one set of Yo values, which are read
        ' into entry 0 and then spread to all ten entries. From 304 each Kento entry has its own
        ' records.
        If DFileVerRead < 304 Then
            Input(FileNum, Ha(0).Siki)
            Input(FileNum, Ha(0).H)
            Input(FileNum, HanniHa.JogenSw)
            Input(FileNum, HanniHa.JogenHM)
            Input(FileNum, HanniHa.KagenSw)
            Input(FileNum, HanniHa.KagenHM)
            Input(FileNum, Ha(0).SH)
            Input(FileNum, Ha(0).L)
            ' Fields added in later versions (L_T/L_h from 1, Ai/IitaB from 8, AlfaF/AlfaR from
            ' 10, and so on) are read only when the version reaches them. Otherwise Ha(0) keeps
            ' its previous values, and those are copied below.
            If DFileVerRead >= 1 Then
                Input(FileNum, Ha(0).L_T)
                Input(FileNum, Ha(0).L_h)
            End If
            Input(FileNum, Ha(0).HDash)
            Input(FileNum, Ha(0).β1)
            Input(FileNum, Ha(0).β2)
            Input(FileNum, Ha(0).D)
            Input(FileNum, Ha(0).Hb)
            Input(FileNum, Ha(0).Rmd1)
            Input(FileNum, Ha(0).Rmd2)
            Input(FileNum, Ha(0).SSaihaSw)


            Input(FileNum, Ha(0).BM)
            Input(FileNum, Ha(0).S_Sh)
            Input(FileNum, Ha(0).S_L)
            If DFileVerRead >= 8 Then
                Input(FileNum, Ha(0).Ai)
                Input(FileNum, Ha(0).IitaB)
            End If

            If DFileVerRead >= 10 Then
                Input(FileNum, Ha(0).AlfaF)
                Input(FileNum, Ha(0).AlfaR)
            End If
            If DFileVerRead >= 101 Then
                Input(FileNum, Ha(0).AlfaI)
                Input(FileNum, Ha(0).AlfaIB)
            End If
            If DFileVerRead >= 201 Then
                Input(FileNum, Ha(0).Alfa波圧)
                Input(FileNum, Ha(0).λ消波工)
            End If

            If DFileVerRead >= 205 Then
                Input(FileNum, Ha(0).Rmd0)
                Input(FileNum, Ha(0).RmdSw)
                Input(FileNum, Ha(0).H0D)
                Input(FileNum, Ha(0).Hmax)
            End If

            ' Yo.PZen, Yo.PKou, Ha(0).Rmd3 and the Yo.Siki(0)/Rendo/DPUmi(0) values are present
            ' only from version 8.
            If DFileVerRead >= 8 Then
                'パラペット
                Input(FileNum, Yo.PZen.X)
                Input(FileNum, Yo.PZen.Y)

                Input(FileNum, Yo.PKou.X)
                Input(FileNum, Yo.PKou.Y)

                Input(FileNum, Ha(0).Rmd3)
                Input(FileNum, Yo.Siki(0))
                Input(FileNum, Yo.Rendo)

                Input(FileNum, Yo.DPUmi(0))
            End If

            If DFileVerRead >= 100 Then
                Input(FileNum, Yo.TeigenSw)
                Input(FileNum, Yo.TeigenN)
            End If

            If DFileVerRead >= 101 Then

                Input(FileNum, Yo.DPRiku(0))
            End If

            '全ケースに値をコピー。
            For ii = 1 To 9
                ' For entries 1 to 9, Ha(ii).Copy is called with Ha(0), and element 0 of the three
                ' Yo arrays is assigned to each entry, so all ten entries start from the single
                ' set read above.
                Ha(ii).Copy(Ha(0))
                Yo.Siki(ii) = Yo.Siki(0)
                Yo.DPUmi(ii) = Yo.DPUmi(0)
                Yo.DPRiku(ii) = Yo.DPRiku(0)
            Next

        Else    ' 工軸別での入力に変更
            ' From version 304 the HanniHa limits come first, once for all entries, and are
            ' followed by the per-entry Ha records.
            Input(FileNum, HanniHa.JogenSw)       '上限値の
            Input(FileNum, HanniHa.JogenHM)       '設定
            Input(FileNum, HanniHa.KagenSw)
            Input(FileNum, HanniHa.KagenHM)

            For i = 0 To 9
                'ver 4.09より後は工軸有無に関わらず読込む
                If DFileVerRead > 409 OrElse Kento(i).P(7) <> 0 Then
                    Input(FileNum, Ha(i).Siki)      '計算式
                    Input(FileNum, Ha(i).H)
                    Input(FileNum, Ha(i).SH)        'Shの値（計算式が定数の時）
                    Input(FileNum, Ha(i).L)
                    Input(FileNum, Ha(i).L_T)
                    Input(FileNum, Ha(i).L_h)
                    Input(FileNum, Ha(i).HDash)
                    Input(FileNum, Ha(i).β1)
                    Input(FileNum, Ha(i).β2)
                    Input(FileNum, Ha(i).D)
                    Input(FileNum, Ha(i).Hb)
                    Input(FileNum, Ha(i).Rmd1)
                    Input(FileNum, Ha(i).Rmd2)
                    Input(FileNum, Ha(i).Rmd3)
                    Input(FileNum, Ha(i).SSaihaSw)
                    Input(FileNum, Ha(i).BM)
                    Input(FileNum, Ha(i).S_Sh)
                    Input(FileNum, Ha(i).S_L)
                    Input(FileNum, Ha(i).Ai)
                    Input(FileNum, Ha(i).IitaB)

                    Input(FileNum, Ha(i).AlfaF)
                    Input(FileNum, Ha(i).AlfaR)

                    Input(FileNum, Ha(i).AlfaI)
                    Input(FileNum, Ha(i).AlfaIB)

                    Input(FileNum, Ha(i).Alfa波圧)
                    Input(FileNum, Ha(i).λ消波工)

                    Input(FileNum, Ha(i).Rmd0)
                    Input(FileNum, Ha(i).RmdSw)
                    Input(FileNum, Ha(i).H0D)
                    Input(FileNum, Ha(i).Hmax)

                    ' UUU, FrSw, FrInp and 津波式GAlFa exist from version 404; Fr地盤高 and 津波式G地盤高
                    ' exist from 409. Files older than 409 get those two fields from KP(0).PA.Y
                    ' near the end of this function.
                    If DFileVerRead >= 404 Then     '津波シート入力値
                        Input(FileNum, Ha(i).UUU)
                        Input(FileNum, Ha(i).FrSw)
                        Input(FileNum, Ha(i).FrInp)
                        If DFileVerRead >= 409 Then
                            Input(FileNum, Ha(i).Fr地盤高)
                        End If
                    End If
                    If DFileVerRead >= 404 Then
                        Input(FileNum, Ha(i).津波式GAlFa)
                        If DFileVerRead >= 409 Then
                            Input(FileNum, Ha(i).津波式G地盤高)
                        End If
                    End If
                End If
            Next

            ' Yo values shared by all entries come next: Rendo, the two PZen/PKou points, then
            ' TeigenSw and TeigenN.
            Input(FileNum, Yo.Rendo)

            Input(FileNum, Yo.PZen.X)       'パラペット
            Input(FileNum, Yo.PZen.Y)

            Input(FileNum, Yo.PKou.X)
            Input(FileNum, Yo.PKou.Y)


            Input(FileNum, Yo.TeigenSw)
            Input(FileNum, Yo.TeigenN)

            For i = 0 To 9
                ' Per-entry Yo values are in the file only where Kento(i).P(8) is non-zero.
                ' Entries with 0 are skipped and keep their previous values.
                If Kento(i).P(8) = 0 Then Continue For

                Input(FileNum, Yo.Siki(i))        '計算式
                Input(FileNum, Yo.DPUmi(i))
                Input(FileNum, Yo.DPRiku(i))
            Next
        End If

        ' h is re-created and zeroed. In files older than version 2, row 2 is never read, so
        ' entries with Jou = 2 then derive ωKnt from zeros.
        ReDim h(2, 1)

        For i = 0 To 2
            For ii = 0 To 1
                h(i, ii) = 0.0#
            Next
        Next

        ' k holds a flag read from the file further down (only from version 2) and defaults to 0
        ' here. It must be used at the ωKnt step before the Doa.NP loop reuses k as a counter.
        k = 0
        Input(FileNum, Doa.Siki)

        For i = 0 To 1
            Input(FileNum, Doa.FH(i))                       '天端
            Input(FileNum, Doa.β(i))                        '勾配
            Input(FileNum, Doa.Φ(i))                        '内部摩擦角
            If DFileVerRead >= 3 Then
                Input(FileNum, Doa.SouN(i))
                Input(FileNum, Doa.Φ2(i))
                Input(FileNum, Doa.DKyoukai(i))
            End If
            ' Two rows of h per side (three from version 2), used only when ωKnt has to be derived
            ' for files older than 1.06.
            Input(FileNum, h(0, i))
            Input(FileNum, h(1, i))
            If DFileVerRead >= 2 Then
                Input(FileNum, h(2, i))
            End If
            Input(FileNum, Doa.δ(i))
            Input(FileNum, Doa.δe(i))
            If DFileVerRead >= 2 Then
                Input(FileNum, Doa.δi(i))
            End If
            'Ver4.08
            If DFileVerRead >= 408 Then
                Input(FileNum, Doa.δ_j(i))
                Input(FileNum, Doa.δe_j(i))
                Input(FileNum, Doa.δi_j(i))
            Else
                ' Files older than 408 have no _j angles. Each one is the negative of its pair;
                ' for example, δ(0) = 15 gives δ_j(0) = -15.
                Doa.δ_j(i) = -Doa.δ(i)
                Doa.δe_j(i) = -Doa.δe(i)
                Doa.δi_j(i) = -Doa.δi(i)
            End If
            Input(FileNum, Doa.MSindo(i))                     'Ver1.00
        Next
        ' Files of version 10 or older hold only one meaningful MSindo value. Index 1 is
        ' overwritten with index 0 so that both sides agree.
        If DFileVerRead <= 10 Then             'MSindoが一つしかなかったため統一
            Doa.MSindo(1) = Doa.MSindo(0)
        End If
        Input(FileNum, Doa.MSindoSw)                      'Ver1.00
        If DFileVerRead >= 2 Then
            Input(FileNum, k)
        End If
        ' From 301 there are three switches, including TeigenSw1Siyou. From 100 to 300 there are
        ' two, and TeigenSw1Siyou is not assigned. Below 100 none of them is read.
        If DFileVerRead >= 301 Then
            Input(FileNum, Doa.TeigenSw)
            Input(FileNum, Doa.TeigenSw1Siyou)
            Input(FileNum, Doa.θ補正Sw)
        ElseIf DFileVerRead >= 100 Then          'Ver1.00
            Input(FileNum, Doa.TeigenSw)
            Input(FileNum, Doa.θ補正Sw)
        End If
        If DFileVerRead >= 102 Then
            Input(FileNum, Doa.TeigenRitu)          'Ver1.02
        End If
        If DFileVerRead >= 106 Then
            '各断面ごとに保存　Ver1.06
            For i = 0 To 9
                ' From version 1.06, ωKnt is stored directly as two values per Kento entry.
                Input(FileNum, Doa.ωKnt(i, 0))
                Input(FileNum, Doa.ωKnt(i, 1))
            Next i
        Else
            For i = 0 To 9
                For ii = 0 To 1
                    ' For older files, ωKnt comes from the h row chosen by Kento(i).Jou. Jou must
                    ' therefore be 0, 1 or 2; any other value goes past the bounds of h, which
                    ' throws and ends in the Catch block.
                    Doa.ωKnt(i, ii) = h(Kento(i).Jou, ii)

                    ' When the flag k is 1, the side that does not match Hou is cleared. For
                    ' example, Hou = 0 sets ωKnt(i, 1) to 0, and Hou = 1 sets ωKnt(i, 0) to 0.
                    If k = 1 And ((Kento(i).Hou = 0 And ii = 1) Or (Kento(i).Hou = 1 And ii = 0)) Then
                        Doa.ωKnt(i, ii) = 0#
                    End If
                Next
            Next
        End If

        If DFileVerRead >= 107 Then
            ' From version 107: DISw, then for each entry a count Doa.NP(i) followed by that many
            ' Y/P pairs (none when the count is 0), then the HanniJD limits.
            Input(FileNum, Doa.DISw)
            For i = 0 To 9
                Input(FileNum, Doa.NP(i))
                For k = 0 To Doa.NP(i) - 1
                    Input(FileNum, Doa.Y(i, k))
                    Input(FileNum, Doa.P(i, k))
                Next
            Next
            Input(FileNum, HanniJD.JogenSw)       '上限値の
            Input(FileNum, HanniJD.JogenHM)       '設定
            Input(FileNum, HanniJD.KagenSw)
            Input(FileNum, HanniJD.KagenHM)

        End If
        If DFileVerRead >= 9 Then
            ' HanniSei limits exist from version 9. For older files they are not assigned here.
            Input(FileNum, HanniSei.JogenSw)     '上限値の
            Input(FileNum, HanniSei.JogenHM)     '設定
            Input(FileNum, HanniSei.KagenSw)
            Input(FileNum, HanniSei.KagenHM)
        End If
        If DFileVerRead >= 204 Then
            ' Sei.KeisuSw exists from version 204; older files get 0.
            Input(FileNum, Sei.KeisuSw)
        Else

            Sei.KeisuSw = 0
        End If

        If DFileVerRead >= 201 Then
            ' Dos.JibanHSw exists from version 201; older files get 1. JibanHValue that follows is
            ' read in every version.
            Input(FileNum, Dos.JibanHSw)          '地盤高
        Else
            Dos.JibanHSw = 1                     '地盤高
        End If
        Input(FileNum, Dos.JibanHValue)          '地盤高
        If DFileVerRead >= 303 Then
            Input(FileNum, Dos.SayouMenSw)          '作用対象
        End If
        '変動値
        If DFileVerRead >= 103 Then
            ' Files older than 103 hold only the lower-limit pair of HanniDos, so the upper-limit
            ' pair is not assigned for them.
            Input(FileNum, HanniDos.JogenSw)
            Input(FileNum, HanniDos.JogenHM)
        End If
        Input(FileNum, HanniDos.KagenSw)
        Input(FileNum, HanniDos.KagenHM)

        If DFileVerRead >= 405 Then
            ' Files from version 405 have a header line in front of each load section; it is
            ' skipped here.
            DatTitle = LineInput(FileNum)               '項目行
        End If

        '集中荷重
        If DFileVerRead >= 406 Then
            ' From version 406: ten entries, five loads and two slots each, with Name, P, X and Y
            ' per slot. JsiFlg comes once per load, right after slot 0.
            For i = 0 To 9
                For ii = 0 To 4
                    For j = 0 To 1
                        Input(FileNum, PEtc集中(i, ii).Name(j))
                        Input(FileNum, PEtc集中(i, ii).P(j))
                        Input(FileNum, PEtc集中(i, ii).X(j))
                        Input(FileNum, PEtc集中(i, ii).Y(j))
                        If j = 0 Then
                            Input(FileNum, PEtc集中(i, ii).JsiFlg)
                        End If
                    Next
                Next
            Next
        ElseIf DFileVerRead >= 100 Then
            For i = 0 To 9
                For ii = 0 To 4
                    For j = 0 To 1
                        Input(FileNum, PEtc集中(i, ii).Name(j))
                        Input(FileNum, PEtc集中(i, ii).P(j))
                        Input(FileNum, PEtc集中(i, ii).X(j))
                        Input(FileNum, PEtc集中(i, ii).Y(j))
                    Next
                Next
            Next
        ElseIf DFileVerRead >= 5 Then
            ' Versions 5 to 99 store three slots per load. Slot 0 is always kept. File slot 1
            ' belongs to Hou = 0 and file slot 2 to Hou = 1, and the one that matches is stored in
            ' memory slot 1. The other one is still read into DatTitle and TMP_V, only to keep the
            ' stream position right.
            For i = 0 To 9
                For ii = 0 To 4
                    For j = 0 To 2
                        If j = 0 Then
                            Input(FileNum, PEtc集中(i, ii).Name(j))
                            Input(FileNum, PEtc集中(i, ii).P(j))
                            Input(FileNum, PEtc集中(i, ii).X(j))
                            Input(FileNum, PEtc集中(i, ii).Y(j))
                        ElseIf j = 1 Then
                            If Kento(i).Hou = 0 Then
                                Input(FileNum, PEtc集中(i, ii).Name(j))
                                Input(FileNum, PEtc集中(i, ii).P(j))
                                Input(FileNum, PEtc集中(i, ii).X(j))
                                Input(FileNum, PEtc集中(i, ii).Y(j))
                            Else
                                Input(FileNum, DatTitle)
                                Input(FileNum, TMP_V)          'PP
                                Input(FileNum, TMP_V)          'XX
                                Input(FileNum, TMP_V)          'YY
                            End If
                        ElseIf j = 2 Then
                            If Kento(i).Hou = 1 Then
                                Input(FileNum, PEtc集中(i, ii).Name(j - 1))
                                Input(FileNum, PEtc集中(i, ii).P(j - 1))
                                Input(FileNum, PEtc集中(i, ii).X(j - 1))
                                Input(FileNum, PEtc集中(i, ii).Y(j - 1))
                            Else
                                Input(FileNum, DatTitle)
                                Input(FileNum, TMP_V)          'PP
                                Input(FileNum, TMP_V)          'XX
                                Input(FileNum, TMP_V)          'YY
                            End If

                        End If
                    Next
                Next
            Next
        ElseIf DFileVerRead >= 4 Then
            For ii = 0 To 2
                For j = 0 To 2
                    If j = 0 Then
                        PEtc集中(0, ii).Name(j) = LineInput(FileNum)
                        Input(FileNum, PEtc集中(0, ii).P(j))
                        Input(FileNum, PEtc集中(0, ii).X(j))
                        Input(FileNum, PEtc集中(0, ii).Y(j))
                    ElseIf j = 1 Then
                        If Kento(0).Hou = 0 Then
                            PEtc集中(0, ii).Name(j) = LineInput(FileNum)
                            Input(FileNum, PEtc集中(0, ii).P(j))
                            Input(FileNum, PEtc集中(0, ii).X(j))
                            Input(FileNum, PEtc集中(0, ii).Y(j))
                        Else
                            DatTitle = LineInput(FileNum)
                            Input(FileNum, TMP_V)          'PP
                            Input(FileNum, TMP_V)          'XX
                            Input(FileNum, TMP_V)          'YY
                        End If
                    ElseIf j = 2 Then
                        If Kento(0).Hou = 1 Then
                            PEtc集中(0, ii).Name(j - 1) = LineInput(FileNum)
                            Input(FileNum, PEtc集中(0, ii).P(j - 1))
                            Input(FileNum, PEtc集中(0, ii).X(j - 1))
                            Input(FileNum, PEtc集中(0, ii).Y(j - 1))
                        Else
                            DatTitle = LineInput(FileNum)
                            Input(FileNum, TMP_V)          'PP
                            Input(FileNum, TMP_V)          'XX
                            Input(FileNum, TMP_V)          'YY
                        End If

                    End If
                Next
            Next
            For i = 1 To 9
                For ii = 0 To 2
                    For j = 0 To 1
                        PEtc集中(i, ii).Name(j) = PEtc集中(0, ii).Name(j)
                        PEtc集中(i, ii).P(j) = PEtc集中(0, ii).P(j)
                        PEtc集中(i, ii).X(j) = PEtc集中(0, ii).X(j)
                        PEtc集中(i, ii).Y(j) = PEtc集中(0, ii).Y(j)
                    Next
                Next
            Next
        Else
            ' Files below version 4 hold a single load for Kento(0). The loop after it copies that
            ' load into load 0 of entries 1 to 9.
            For i = 0 To 2
                If i = 0 Then
                    PEtc集中(0, 0).Name(i) = LineInput(FileNum)
                    Input(FileNum, PEtc集中(0, 0).P(i))
                    Input(FileNum, PEtc集中(0, 0).X(i))
                    Input(FileNum, PEtc集中(0, 0).Y(i))
                ElseIf i = 1 Then
                    If Kento(0).Hou = 0 Then
                        PEtc集中(0, 0).Name(i) = LineInput(FileNum)
                        Input(FileNum, PEtc集中(0, 0).P(i))
                        Input(FileNum, PEtc集中(0, 0).X(i))
                        Input(FileNum, PEtc集中(0, 0).Y(i))
                    Else
                        DatTitle = LineInput(FileNum)
                        Input(FileNum, TMP_V)          'PP
                        Input(FileNum, TMP_V)          'XX
                        Input(FileNum, TMP_V)          'YY
                    End If
                ElseIf i = 2 Then
                    If Kento(0).Hou = 1 Then
                        PEtc集中(0, 0).Name(i - 1) = LineInput(FileNum)
                        Input(FileNum, PEtc集中(0, 0).P(i - 1))
                        Input(FileNum, PEtc集中(0, 0).X(i - 1))
                        Input(FileNum, PEtc集中(0, 0).Y(i - 1))
                    Else
                        DatTitle = LineInput(FileNum)
                        Input(FileNum, TMP_V)          'PP
                        Input(FileNum, TMP_V)          'XX
                        Input(FileNum, TMP_V)          'YY
                    End If
                End If
            Next
            For i = 1 To 9
                For j = 0 To 1
                    PEtc集中(i, 0).Name(j) = PEtc集中(0, 0).Name(j)
                    PEtc集中(i, 0).P(j) = PEtc集中(0, 0).P(j)
                    PEtc集中(i, 0).X(j) = PEtc集中(0, 0).X(j)
                    PEtc集中(i, 0).Y(j) = PEtc集中(0, 0).Y(j)
                Next
            Next

        End If
        '旧バージョンからの変更点
        If DFileVerRead < 100 Then
            Dim AtFlg As Integer
            AtFlg = 0
            For i = 0 To 9
                For j = 0 To 4
                    ' With binary compare, InStr returns 1 only when Name(1) starts with "@". Any
                    ' number of matches still leads to one message at most, because AtFlg is only
                    ' a yes/no marker.
                    If InStr(PEtc集中(i, j).Name(1), "@", CompareMethod.Binary) = 1 Then
                        AtFlg = 1
                    End If
                Next j
            Next i
            If AtFlg = 1 Then
                DatTitle = "旧バージョンからの変更点"
                MsgBox("他外力集中を受働土圧として扱う機能は廃止されました。" & vbCr & "受働土圧入力値(分布荷重)をご利用ください！", _
                                       MsgBoxStyle.Exclamation + vbOKOnly, DatTitle)
            End If

        End If

        If DFileVerRead >= 405 Then
            DatTitle = LineInput(FileNum)               '項目行
        End If
        ' The concentrated-load loops leave j at their upper bound plus one, so j must be reset
        ' here before it can serve as the conversion flag. It stays 0 unless a file from version
        ' 100 to 106 supplies it.
        j = 0 ' j = 1は旧分布入力が変更されている

        If DFileVerRead >= 100 Then
            Input(FileNum, HanniEtcB.JogenSw)
            Input(FileNum, HanniEtcB.JogenHM)
            Input(FileNum, HanniEtcB.KagenSw)
            Input(FileNum, HanniEtcB.KagenHM)

            ' In versions 100 to 106 the flag goes into j and can start the conversion below. From
            ' 107 the same position is read into NenFlg, so the conversion never runs for those
            ' files.
            If DFileVerRead <= 106 Then
                Input(FileNum, j)
            Else
                Input(FileNum, NenFlg)
            End If

            ' Ten entries, three distributed loads each. A count NP is followed by NP pairs of L
            ' and P; a count of 0 reads no pairs.
            For i = 0 To 9
                For ii = 0 To 2
                    Input(FileNum, PEtc分布H(i, ii).Name)
                    Input(FileNum, PEtc分布H(i, ii).NP)

                    For k = 0 To PEtc分布H(i, ii).NP - 1
                        Input(FileNum, PEtc分布H(i, ii).L(k))
                        Input(FileNum, PEtc分布H(i, ii).P(k))
                    Next k
                Next
            Next
        End If

        ' The conversion moves load 0 of each entry into Doa: DISw becomes 1, and NP, Y and P are
        ' copied. Load 0's NP is then set to 0 and its first ten L/P points to 0. For example, an
        ' entry whose load 0 had NP = 4 ends with Doa.NP = 4 and four copied points. The copy must
        ' happen before the clearing.
        If j = 1 Then
            DatTitle = "データ変換を行いました"
            MsgBox("他外力分布を受働土圧として扱う機能は廃止され、" & vbCr & _
                            "受働土圧入力値に置き換わりました。" & vbCr & _
                           "読み込んだ他外力①を受働土圧手動に置き換えました。" & vbCr & _
                           "【外力諸元】－【土圧】－【詳細】－【受働土圧の直接入力】を確認してください。", _
                            MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, DatTitle)

            Doa.DISw = j
            For i = 0 To 9
                Doa.NP(i) = PEtc分布H(i, 0).NP
                For k = 0 To PEtc分布H(i, 0).NP - 1
                    Doa.Y(i, k) = PEtc分布H(i, 0).L(k)
                    Doa.P(i, k) = PEtc分布H(i, 0).P(k)
                Next
            Next
            For i = 0 To 9
                PEtc分布H(i, 0).NP = 0
                For k = 0 To 9
                    PEtc分布H(i, 0).L(k) = 0
                    PEtc分布H(i, 0).P(k) = 0
                Next
            Next
        End If

        If DFileVerRead >= 405 Then     'Ver4.05
            DatTitle = LineInput(FileNum)               '項目行
        End If
        ' Vertical distributed loads exist from version 200. The point count is read into the
        ' local DKuiBy and only controls how many L/P pairs are read. H and JsiFlg exist from 406.
        If DFileVerRead >= 200 Then
            For i = 0 To 9
                For ii = 0 To 2
                    Input(FileNum, PEtc分布V(i, ii).Name)
                    Input(FileNum, DKuiBy)
                    For k = 0 To DKuiBy - 1
                        Input(FileNum, PEtc分布V(i, ii).L(k))
                        Input(FileNum, PEtc分布V(i, ii).P(k))
                    Next
                    If DFileVerRead >= 406 Then
                        Input(FileNum, PEtc分布V(i, ii).H)
                        Input(FileNum, PEtc分布V(i, ii).JsiFlg)
                    End If
                Next
            Next
        End If
        DatTitle = LineInput(FileNum)               '
        ' Siji inputs come next. D1NGFlg is present from version 1 only.
        Input(FileNum, Siji.D1Nai)
        Input(FileNum, Siji.D2Nai)
        Input(FileNum, Siji.D1Gai)
        Input(FileNum, Siji.D2Gai)
        If DFileVerRead >= 1 Then
            Input(FileNum, Siji.D1NGFlg)
        End If
        Input(FileNum, Siji.LebelSw)
        Input(FileNum, Siji.Siki)         '指定式
        Input(FileNum, Siji.Φ)
        Input(FileNum, Siji.KeisuuSw)
        Input(FileNum, Siji.Nγ)
        Input(FileNum, Siji.Nq)
        ' Versions 3 to 207 have three obsolete values at this position. The flag goes into NenFlg
        ' (replacing any earlier value) and the other two go into TMP_V. A flag of 1 only shows a
        ' message.
        If DFileVerRead >= 3 And DFileVerRead <= 207 Then
            Input(FileNum, NenFlg)
            Input(FileNum, TMP_V)
            Input(FileNum, TMP_V)
            If NenFlg = 1 Then
                DatTitle = "仕様変更－支持力－重力式"
                MsgBox("γ3×D2値を直接入力する機能は廃止されました。" & vbCr & _
                                "代わりにγ2Dを直接入力する機能が追加されましたのでそちらをご利用ください！", _
                                MsgBoxStyle.Exclamation + vbOKOnly, DatTitle)
            End If
        End If
        'Ver2.08 γ2DのNai側　Gai側
        If DFileVerRead >= 208 Then
            ' From version 208 the file holds DirectG2DSw and separate G2DNai and G2DGai values.
            Input(FileNum, Siji.DirectG2DSw)       'γ2Ｄ直接値をそのまま使用
            Input(FileNum, Siji.G2DNai)
            Input(FileNum, Siji.G2DGai)

        End If
        If DFileVerRead >= 4 Then
            ' The three clay values exist from version 4, and the three Beta values from 303. For
            ' older files they are not assigned.
            Input(FileNum, Siji.Nendok)
            Input(FileNum, Siji.Nendoc)
            Input(FileNum, Siji.nendoDL)
        End If
        If DFileVerRead >= 303 Then
            Input(FileNum, Siji.Beta(0))
            Input(FileNum, Siji.Beta(1))
            Input(FileNum, Siji.Beta(2))
        End If
        DatTitle = LineInput(FileNum)
        ' The number of Blk slots stored in the file depends on the version: below 403, 5; from
        ' 403 to 410, 10; from 411, 20. The two older ranges also set OldVerDataFlag. Slots past
        ' LimitN are not assigned by this reader.
        LimitN = 20
        If DFileVerRead < 403 Then
            LimitN = 5
            ModelGlobalVariables.OldVerDataFlag = True
        ElseIf DFileVerRead < 411 Then
            LimitN = 10
            ModelGlobalVariables.OldVerDataFlag = True
        End If
        ' BlkNum is stored as read, but the loop below runs over LimitN slots and ignores it.
        Input(FileNum, BlkNum)


        For i = 0 To LimitN - 1
            ' Each slot starts with UseFlg. A value of 0 means the file holds nothing else for
            ' that slot, and the slot's other fields keep their previous values.
            Input(FileNum, Blk(i).UseFlg)
            If Blk(i).UseFlg <> 0 Then
                Blk(i).Name = LineInput(FileNum)
                Input(FileNum, Blk(i).Type)
                For j = 0 To 2
                    Input(FileNum, Blk(i).TJ(j))
                Next
                Input(FileNum, Blk(i).GX)
                Input(FileNum, Blk(i).GY)
                If DFileVerRead >= 4 Then
                    Input(FileNum, Blk(i).Encho重量)
                    Input(FileNum, Blk(i).EnchoM換算)
                Else
                    ' Files older than version 4 have no Encho values, and both get 1.
                    Blk(i).Encho重量 = 1 : Blk(i).EnchoM換算 = 1
                End If
                Input(FileNum, Blk(i).NP)
                For k = 0 To Blk(i).NP - 1
                    Input(FileNum, Blk(i).P(k).X)
                    Input(FileNum, Blk(i).P(k).Y)
                Next
                Input(FileNum, Blk(i).Bno)
                Input(FileNum, Blk(i).BX)
                Input(FileNum, Blk(i).BY)
            End If
        Next
        '-------------------------
        DatTitle = LineInput(FileNum)         '

        ' KP(0) and KP(1) each hold a PA point and a PM point. KP(0).PA.Y is used again at the end
        ' as the default ground height.
        For i = 0 To 1
            Input(FileNum, KP(i).PA.X)
            Input(FileNum, KP(i).PA.Y)
            Input(FileNum, KP(i).PM.X)
            Input(FileNum, KP(i).PM.Y)
        Next
        Input(FileNum, KPSw)
        ' Two point lists, each a count NN followed by NN X/Y pairs. The points are not stored
        ' here: each pair is passed to DsPAdd together with the list index.
        For i = 0 To 1
            Input(FileNum, NN)
            For k = 0 To NN - 1
                Input(FileNum, DsX)
                Input(FileNum, DsY)
                DsPAdd(i, DsX, DsY)
            Next
        Next
        ' Four snap lists follow in the same way, a count then pairs, each pair passed to SnpPAdd
        ' with the list index 0 to 3.
        For i = 0 To 3
            Input(FileNum, SnpN)
            For k = 0 To SnpN - 1
                Input(FileNum, SnpX)
                Input(FileNum, SnpY)
                SnpPAdd(i, SnpX, SnpY)
            Next
        Next


        '部分係数
        If DFileVerRead >= 6 Then
            ' The Bubun section exists from version 6. It starts with three header lines: the
            ' first is read with Input and the next two with LineInput.
            Input(FileNum, DatTitle)
            DatTitle = LineInput(FileNum)

            DatTitle = LineInput(FileNum)

            ' Loop bounds come from GetLength, so the number of values read equals the declared
            ' size of BubunGanmaR. Changing that declaration changes the file layout this code
            ' expects.
            For i = 0 To BubunGanmaR.GetLength(0) - 1
                For k = 0 To BubunGanmaR.GetLength(1) - 1
                    Input(FileNum, BubunGanmaR(i, k))
                Next
            Next

            For j = 0 To 1
                DatTitle = LineInput(FileNum)

                'メインの読込み
                For k = 0 To BubunMain.GetLength(1) - 1
                    ' Files older than version 8 have no k = 10 slice in BubunMain, so that slice
                    ' is skipped and keeps its previous values. From version 8 every k is read.
                    If DFileVerRead >= 8 OrElse k <> 10 Then
                        For II = 0 To BubunMain.GetLength(2) - 1
                            For III = 0 To BubunMain.GetLength(3) - 1

                                Input(FileNum, BubunMain(j, k, II, III))
                            Next
                        Next
                    End If
                Next

            Next

            'その他荷重読込み
            If DFileVerRead >= 200 Then
                ' From version 200: for each of ten entries, a header line followed by the whole
                ' BubunEtc slice for that entry, in the array's own shape.
                For i = 0 To 9
                    DatTitle = LineInput(FileNum)

                    For k = 0 To BubunEtc.GetLength(1) - 1
                        For II = 0 To BubunEtc.GetLength(2) - 1
                            For III = 0 To BubunEtc.GetLength(3) - 1

                                Input(FileNum, BubunEtc(i, k, II, III))
                            Next
                        Next
                    Next

                Next
            ElseIf DFileVerRead >= 100 Then
                For i = 0 To 9
                    DatTitle = LineInput(FileNum)
                    ' Versions 100 to 199 hold only rows k = 0 to 12 per entry. Higher rows, if
                    ' BubunEtc has them, are not assigned.
                    For k = 0 To 12

                        For II = 0 To BubunEtc.GetLength(2) - 1
                            For III = 0 To BubunEtc.GetLength(3) - 1

                                Input(FileNum, BubunEtc(i, k, II, III))
                            Next
                        Next

                    Next
                Next
            Else
                ' Ver 0.5
                For i = 0 To 9
                    DatTitle = LineInput(FileNum)
                    For k = 0 To 14

                        For II = 0 To BubunEtc.GetLength(2) - 1
                            For III = 0 To BubunEtc.GetLength(3) - 1
                                ' Versions 6 to 99 hold 15 columns that fold into 10. Columns k =
                                ' 0, 3, 6, 9, 12 go to EtcIdx 0, 2, 4, 6, 8. Columns k = 1, 4, 7,
                                ' 10, 13 are used when Hou = 0, and columns 2, 5, 8, 11, 14 when
                                ' Hou = 1; both go to the odd EtcIdx 1, 3, 5, 7, 9. For example, k
                                ' = 7 with Hou = 0 stores at EtcIdx 5, and with Hou = 1 the value
                                ' is read and dropped.
                                If k = 0 Then
                                    EtcIdx = 0
                                ElseIf k = 3 Then
                                    EtcIdx = 2
                                ElseIf k = 6 Then
                                    EtcIdx = 4
                                ElseIf k = 9 Then
                                    EtcIdx = 6
                                ElseIf k = 12 Then
                                    EtcIdx = 8
                                Else

                                    If k = 1 Then
                                        If Kento(i).Hou = 0 Then
                                            EtcIdx = 1
                                        Else
                                            Input(FileNum, TMP_V)

                                            ' The value is still read into TMP_V so that the
                                            ' stream stays aligned. GoTo Passd then jumps past the
                                            ' store and the loop continues with the next III.
                                            GoTo Passd
                                        End If
                                    ElseIf k = 4 Then
                                        If Kento(i).Hou = 0 Then
                                            EtcIdx = 3
                                        Else
                                            Input(FileNum, TMP_V)

                                            GoTo Passd
                                        End If
                                    ElseIf k = 7 Then
                                        If Kento(i).Hou = 0 Then
                                            EtcIdx = 5
                                        Else
                                            Input(FileNum, TMP_V)

                                            GoTo Passd
                                        End If
                                    ElseIf k = 10 Then
                                        If Kento(i).Hou = 0 Then
                                            EtcIdx = 7
                                        Else
                                            Input(FileNum, TMP_V)

                                            GoTo Passd
                                        End If
                                    ElseIf k = 13 Then
                                        If Kento(i).Hou = 0 Then
                                            EtcIdx = 9
                                        Else
                                            Input(FileNum, TMP_V)

                                            GoTo Passd
                                        End If
                                    ElseIf k = 2 Then
                                        If Kento(i).Hou = 1 Then
                                            EtcIdx = 1
                                        Else
                                            Input(FileNum, TMP_V)

                                            GoTo Passd
                                        End If
                                    ElseIf k = 5 Then
                                        If Kento(i).Hou = 1 Then
                                            EtcIdx = 3
                                        Else
                                            Input(FileNum, TMP_V)

                                            GoTo Passd
                                        End If
                                    ElseIf k = 8 Then
                                        If Kento(i).Hou = 1 Then
                                            EtcIdx = 5
                                        Else
                                            Input(FileNum, TMP_V)

                                            GoTo Passd
                                        End If
                                    ElseIf k = 11 Then
                                        If Kento(i).Hou = 1 Then
                                            EtcIdx = 7
                                        Else
                                            Input(FileNum, TMP_V)

                                            GoTo Passd
                                        End If
                                    ElseIf k = 14 Then
                                        If Kento(i).Hou = 1 Then
                                            EtcIdx = 9

                                        Else
                                            Input(FileNum, TMP_V)

                                            GoTo Passd
                                        End If
                                    End If
                                End If
                                ' Reached only when EtcIdx was set for the current k and Hou.
                                Input(FileNum, BubunEtc(i, EtcIdx, II, III))
Passd:
                            Next
                        Next

                    Next
                Next
            End If
            ' Version 300 adds two BubunH30Ju blocks, each with a header line and GR/GS/MM triples
            ' over the array's declared size.
            If DFileVerRead >= 300 Then 'H30追加部
                For i = 0 To 1
                    DatTitle = LineInput(FileNum)
                    For ii = 0 To BubunH30Ju.GetLength(1) - 1
                        For j = 0 To BubunH30Ju.GetLength(2) - 1

                            Input(FileNum, BubunH30Ju(i, ii, j).GR)
                            Input(FileNum, BubunH30Ju(i, ii, j).GS)
                            Input(FileNum, BubunH30Ju(i, ii, j).MM)
                        Next
                    Next
                Next
            End If
            ' Version 305 adds three further groups: three BubunH30Ku_Ou triples, the
            ' BubunH30Ku_Sj grid and two BubunH30Ku_Fu triples, each group behind header lines.
            If DFileVerRead >= 305 Then 'H30追加部
                DatTitle = LineInput(FileNum)
                DatTitle = LineInput(FileNum)

                For ii = 0 To 2
                    Input(FileNum, BubunH30Ku_Ou(ii).GR)
                    Input(FileNum, BubunH30Ku_Ou(ii).GS)
                    Input(FileNum, BubunH30Ku_Ou(ii).MM)
                Next

                DatTitle = LineInput(FileNum)

                For i = 0 To 2
                    For j = 0 To 2
                        ' Cell (0, 2) of BubunH30Ku_Sj is not in the file, so the loop reads eight
                        ' of the nine cells.
                        If i <> 0 Or j <> 2 Then
                            Input(FileNum, BubunH30Ku_Sj(i, j).GR)
                            Input(FileNum, BubunH30Ku_Sj(i, j).GS)
                            Input(FileNum, BubunH30Ku_Sj(i, j).MM)
                        End If
                    Next
                Next
                DatTitle = LineInput(FileNum)

                For ii = 0 To 1
                    Input(FileNum, BubunH30Ku_Fu(ii).GR)
                    Input(FileNum, BubunH30Ku_Fu(ii).GS)
                    Input(FileNum, BubunH30Ku_Fu(ii).MM)
                Next
            End If

        End If
        '**********************************************
        'Kuiに関する読込み
        '**********************************************
        Kui.KT_RootSw = 0
        ' The whole Kui section exists only from version 100. KT_RootSw was set to 0 just before
        ' this, so files that lack its field (below 105) leave it at 0.
        If DFileVerRead >= 100 Then
            DatTitle = LineInput(FileNum)
            DatTitle = LineInput(FileNum)
            ' Jo.KisoPtn is taken as a whole line. Its value is checked again later, together with
            ' Doa.TeigenSw.
            Jo.KisoPtn = LineInput(FileNum)
            DatTitle = LineInput(FileNum)
            Kui.CalPtn = LineInput(FileNum)
            If DFileVerRead >= 112 Then
                Kui.仮想固定点法Sw = LineInput(FileNum)
            End If
            Kui.KouzaiPtn = LineInput(FileNum)
            Kui.RetuN = LineInput(FileNum)
            For j = 0 To 2
                Input(FileNum, Kui.Henni(j))
            Next
            ' Kui.Ansiji: from 200 all 2 x 3 x 2 values are read. From 101 to 199 one value per
            ' pair is read and copied into the last index. Below 101 it is not assigned.
            If DFileVerRead >= 200 Then
                For III = 0 To 1
                    For II = 0 To 2
                        For j = 0 To 1
                            Input(FileNum, Kui.Ansiji(III, II, j))
                        Next
                    Next
                Next
            ElseIf DFileVerRead >= 101 Then
                For III = 0 To 1
                    For j = 0 To 2
                        Input(FileNum, Kui.Ansiji(III, j, 0))
                        Kui.Ansiji(III, j, 1) = Kui.Ansiji(III, j, 0)
                    Next
                Next
            End If

            ' YoungKui(0) is read here. Files from version 200 overwrite it again below, together
            ' with indices 1 to 5. The three TMP_V reads consume fields whose values are dropped.
            Input(FileNum, Kui.YoungKui(0))
            Input(FileNum, Kui.Ec)
            Input(FileNum, TMP_V)
            Input(FileNum, TMP_V)
            Input(FileNum, TMP_V)
            If DFileVerRead >= 110 Then
                Input(FileNum, Kui.BanatuForFrameSw)
                Input(FileNum, Kui.BanatuForFrameValue)
            Else
                Kui.BanatuForFrameSw = 0
                Kui.BanatuForFrameValue = 0
            End If
            If DFileVerRead >= 200 Then
                Input(FileNum, Kui.杭頭比較Sw)
            Else
                Kui.杭頭比較Sw = 0
            End If
            If DFileVerRead >= 203 Then
                Input(FileNum, Kui.KPPtn)
            Else
                Kui.KPPtn = 1
            End If

            ' From version 405, ten entries of PEtc杭分布. Each has a single name, copied to columns
            ' 1 to 5, followed by a point list for each of the first Kui.RetuN columns.
            If DFileVerRead >= 405 Then
                DatTitle = LineInput(FileNum)               '項目行の読込み
                For j = 0 To 9
                    Input(FileNum, PEtc杭分布(j, 0).Name)
                    For k = 1 To 5
                        PEtc杭分布(j, k).Name = PEtc杭分布(j, 0).Name
                    Next
                    For k = 0 To Kui.RetuN - 1
                        Input(FileNum, PEtc杭分布(j, k).NP)
                        For II = 0 To PEtc杭分布(j, k).NP - 1
                            Input(FileNum, PEtc杭分布(j, k).L(II))
                            Input(FileNum, PEtc杭分布(j, k).P(II))
                            ' Files up to version 411 store these loads with the opposite sign for
                            ' entries whose Hou is 1, so the sign is flipped on read; for example,
                            ' 10 becomes -10.
                            If DFileVerRead <= 411 And Kento(j).Hou = 1 Then PEtc杭分布(j, k).P(II) *= -1
                        Next
                    Next
                Next
            End If

            ' Jj is the number of pile groups in the file: 6 from version 200, otherwise 3. All
            ' the per-group loops below use it, so groups 3 to 5 are not assigned when reading
            ' older files.
            Jj = 6
            If DFileVerRead < 200 Then Jj = 3

            DatTitle = LineInput(FileNum)
            Input(FileNum, Kui.JyudanKankaku)
            ' Group 0 always gets 1. The file holds counts only for groups 1 to Jj-1.
            Kui.JyudanKuiHon(0) = 1
            For III = 1 To Jj - 1
                Input(FileNum, Kui.JyudanKuiHon(III))
            Next
            For III = 0 To Jj - 1
                Input(FileNum, Kui.KuiPtn1(III))
                Input(FileNum, Kui.KuiPtn2(III))
                Input(FileNum, Kui.KuiKankaku(III))
                Input(FileNum, Kui.KuiChou(III))
                ' The fifth value of each group is read into TMP_V and dropped.
                Input(FileNum, TMP_V)
                Input(FileNum, Kui.Keisyakaku(III))
            Next
            ' Older pattern codes are remapped. Up to 108, a KuiPtn2 of 2 becomes 4. From 109 to
            ' 299, a KuiPtn1 of 2 becomes 3, and KuiPtn2 codes of 2 and 3 both become 4.
            If DFileVerRead <= 108 Then
                For III = 0 To Jj - 1
                    If Kui.KuiPtn2(III) = 2 Then
                        Kui.KuiPtn2(III) = 4
                    End If
                Next
            ElseIf DFileVerRead < 300 Then
                For III = 0 To Jj - 1
                    If Kui.KuiPtn1(III) = 2 Then
                        Kui.KuiPtn1(III) = 3
                    End If
                    If Kui.KuiPtn2(III) = 2 Then
                        Kui.KuiPtn2(III) = 3
                    End If
                    ' This test sees the result of the one before it, so a KuiPtn2 that was 2 is
                    ' first changed to 3 and then to 4.
                    If Kui.KuiPtn2(III) = 3 Then
                        Kui.KuiPtn2(III) = 4
                    End If
                Next

            End If

            For j = 0 To Jj - 1
                Input(FileNum, Kui.K_CatalogIndex(j))
                Input(FileNum, Kui.K_Atusa1Index(j))
                Input(FileNum, Kui.K_Atusa2Index(j))
                Input(FileNum, Kui.K_GaikeiInput(j))
                Input(FileNum, Kui.K_GaikeiValue(j))
                Input(FileNum, Kui.K_Atusa1Input(j))
                Input(FileNum, Kui.K_Atusa2Input(j))
            Next
            For j = 0 To Jj - 1
                Input(FileNum, Kui.H_CatalogIndex(j))
                Input(FileNum, Kui.H_Takasa(j))
                Input(FileNum, Kui.H_Haba(j))
                Input(FileNum, Kui.H_Web(j))
                Input(FileNum, Kui.H_Flange(j))
                Input(FileNum, Kui.H_Houkou(j))
            Next
            For j = 0 To Jj - 1
                Input(FileNum, Kui.Tugiteiti(j))
                Input(FileNum, Kui.TugiteTeigen(j))
            Next
            ' YoungKui for all six groups: read from version 200, otherwise index 0 is copied to
            ' indices 1 to 5. TanjuKui is read only from 200.
            If DFileVerRead >= 200 Then
                For II = 0 To 5
                    Input(FileNum, Kui.YoungKui(II))
                Next
            Else
                For II = 0 To 5
                    Kui.YoungKui(II) = Kui.YoungKui(0)
                Next
            End If
            If DFileVerRead >= 200 Then
                For II = 0 To 5
                    Input(FileNum, Kui.TanjuKui(II))
                Next
            End If

            If DFileVerRead >= 200 Then
                DatTitle = LineInput(FileNum)
                ' From version 200: one switch, then for each group a count NN followed by NN sets
                ' of DL, AA, II and ZZ.
                Input(FileNum, KuiSyogen_InputSw)
                For ii = 0 To Jj - 1
                    Input(FileNum, KuiSyogen_Input(ii).NN)
                    For j = 0 To KuiSyogen_Input(ii).NN - 1
                        Input(FileNum, KuiSyogen_Input(ii).DL(j))
                        Input(FileNum, KuiSyogen_Input(ii).AA(j))
                        Input(FileNum, KuiSyogen_Input(ii).II(j))
                        Input(FileNum, KuiSyogen_Input(ii).ZZ(j))
                    Next
                Next
            End If
            DatTitle = LineInput(FileNum)
            Input(FileNum, Kui.KcPtn)
            Input(FileNum, Kui.KsPtn)
            For j = 0 To 1
                Input(FileNum, Kui.KcInput(j))
                Input(FileNum, Kui.KsInput(j))
            Next

            For j = 0 To 2
                Input(FileNum, Kui.AlfaofKh4(j))
                Input(FileNum, Kui.AlfaofKh5(j))
            Next
            Input(FileNum, Kui.XofKh6)
            DatTitle = LineInput(FileNum)
            ' From version 200 each Dositu_Input record also has KuiSyu, and every layer has
            ' fsmsw. Older files omit both, and they are not assigned here. A layer count ns of 0
            ' reads no layers.
            If DFileVerRead >= 200 Then
                For II = 0 To Jj - 1
                    For j = 0 To 2
                        Input(FileNum, Dositu_Input(II, j).Co基準高)
                        Input(FileNum, Dositu_Input(II, j).KuiSyu)
                        Input(FileNum, Dositu_Input(II, j).ns)
                        For k = 0 To Dositu_Input(II, j).ns - 1
                            Input(FileNum, Dositu_Input(II, j).hh(k))
                            Input(FileNum, Dositu_Input(II, j).C0(k))
                            Input(FileNum, Dositu_Input(II, j).Ckoubai(k))
                            Input(FileNum, Dositu_Input(II, j).fsw(k))
                            Input(FileNum, Dositu_Input(II, j).Ksw(k))
                            Input(FileNum, Dositu_Input(II, j).nn(k))
                            Input(FileNum, Dositu_Input(II, j).Kh(k))
                            Input(FileNum, Dositu_Input(II, j).ee(k))
                            Input(FileNum, Dositu_Input(II, j).fsmsw(k))
                        Next
                    Next
                Next
            Else
                For II = 0 To Jj - 1
                    For j = 0 To 2
                        Input(FileNum, Dositu_Input(II, j).Co基準高)
                        Input(FileNum, Dositu_Input(II, j).ns)
                        For k = 0 To Dositu_Input(II, j).ns - 1
                            Input(FileNum, Dositu_Input(II, j).hh(k))
                            Input(FileNum, Dositu_Input(II, j).C0(k))
                            Input(FileNum, Dositu_Input(II, j).Ckoubai(k))
                            Input(FileNum, Dositu_Input(II, j).fsw(k))
                            Input(FileNum, Dositu_Input(II, j).Ksw(k))
                            Input(FileNum, Dositu_Input(II, j).nn(k))
                            Input(FileNum, Dositu_Input(II, j).Kh(k))
                            Input(FileNum, Dositu_Input(II, j).ee(k))
                        Next
                    Next
                Next
            End If

            DatTitle = LineInput(FileNum)
            Input(FileNum, Kui.TaiyoNen)
            Input(FileNum, Kui.DenboNen)
            Input(FileNum, Kui.DenboRitu)
            DatTitle = LineInput(FileNum)
            For II = 0 To Jj - 1
                ' Each group has a count np of Fusyoku entries. Tgr exists from version 400; older
                ' entries get 100.
                Input(FileNum, Fusyoku_Input(II).np)

                For k = 0 To Fusyoku_Input(II).np - 1
                    Input(FileNum, Fusyoku_Input(II).StLv(k))
                    Input(FileNum, Fusyoku_Input(II).Dval(k))
                    Input(FileNum, Fusyoku_Input(II).Bsyk(k))
                    If DFileVerRead >= 400 Then
                        Input(FileNum, Fusyoku_Input(II).Tgr(k))
                    Else
                        Fusyoku_Input(II).Tgr(k) = 100
                    End If

                Next
            Next
            DatTitle = LineInput(FileNum)           '

            ' Versions from 104 store SentanPtn_H and SentanPtn_F separately. Older files hold one
            ' flag: 1 gives H = 1 and F = 1, and any other value gives H = 2 and F = 0.
            If DFileVerRead >= 104 Then
                Input(FileNum, Kui.SentanPtn_H)
                Input(FileNum, Kui.SentanPtn_F)
            Else
                Input(FileNum, TMP_I)
                If TMP_I = 1 Then
                    Kui.SentanPtn_H = 1
                    Kui.SentanPtn_F = 1
                Else
                    Kui.SentanPtn_H = 2
                    Kui.SentanPtn_F = 0
                End If
            End If
            Input(FileNum, Kui.ZakutuPtn)
            Input(FileNum, Kui.NeireX(0))
            Input(FileNum, Kui.NeireX(1))

            Input(FileNum, Kui.OuryokuPtn)
            Input(FileNum, Kui.NeirePtn)
            Input(FileNum, Kui.ATypeInput)
            If DFileVerRead >= 306 Then
                ' QPitch and TugiMmax2Sw exist from version 306. For older files they are not
                ' assigned.
                Input(FileNum, Kui.QPitch)
                Input(FileNum, Kui.TugiMmax2Sw)
            End If
            DatTitle = LineInput(FileNum)
            For II = 0 To Jj - 1
                ' Each group has a count DanmenInputN followed by that many DanmenInput values.
                Input(FileNum, Kui.DanmenInputN(II))
                For k = 0 To Kui.DanmenInputN(II) - 1
                    Input(FileNum, Kui.DanmenInput(II, k))
                Next
            Next

            DatTitle = LineInput(FileNum)

            Input(FileNum, Kui.Siji_DasetuPtn)
            Input(FileNum, Kui.Siji_KuiWAutoSW)
            Input(FileNum, Kui.Siji_N1N2Ptn)
            Input(FileNum, Kui.Siji_NakahoriPtnH24)
            Input(FileNum, Kui.Siji_SyumenPtn)
            Input(FileNum, Kui.Siji_KuiWInputSw)

            If DFileVerRead >= 302 Then
                ' Siji_NakahoriPtnH29 exists from version 302.
                Input(FileNum, Kui.Siji_NakahoriPtnH29)
            End If
            DatTitle = LineInput(FileNum)


            For II = 0 To Jj - 1
                Input(FileNum, Kui.Siji_N1(II))
                Input(FileNum, Kui.Siji_N2(II))
                Input(FileNum, Kui.Siji_Hei(II))
                Input(FileNum, Kui.Siji_a(II))
                Input(FileNum, Kui.Siji_qu(II))
                ' Each group has ten Siji_KuiWInputValue entries. They are stored with the value
                ' index first and the group index second.
                For III = 0 To 9
                    Input(FileNum, Kui.Siji_KuiWInputValue(III, II))

                Next
            Next

            DatTitle = LineInput(FileNum)           '


            ' lMoji is the last BubunKui row the file holds: 11 from version 300, 10 from 200, 9
            ' from 109, otherwise 8. Rows above it are then filled by the remapping below.
            If DFileVerRead >= 300 Then

                lMoji = 11
            ElseIf DFileVerRead >= 200 Then

                lMoji = 10
            ElseIf DFileVerRead >= 109 Then

                lMoji = 9
            Else

                lMoji = 8
            End If

            For III = 0 To lMoji
                For II = 0 To 2
                    Input(FileNum, BubunKui(III, II))
                Next
            Next
            ' Below 109: rows 11 and 10 become 1, rows 8 and 7 move up one row, and row 7 becomes
            ' (row 6 column 0, 0.5, 0.5). From 109 to 199: the old row 9 moves to row 11 first,
            ' before row 9 is overwritten, and the rest follows the same pattern. For example, in
            ' a version-150 file the read row 9 ends in row 11 and the read row 8 in row 9.
            If DFileVerRead < 109 Then
                For II = 0 To 2
                    BubunKui(11, II) = 1
                    BubunKui(10, II) = 1
                    BubunKui(9, II) = BubunKui(8, II)
                    BubunKui(8, II) = BubunKui(7, II)
                Next
                BubunKui(7, 0) = BubunKui(6, 0)
                BubunKui(7, 1) = 0.5
                BubunKui(7, 2) = 0.5
            ElseIf DFileVerRead < 200 Then
                For II = 0 To 2
                    BubunKui(11, II) = BubunKui(9, II)

                    BubunKui(10, II) = 1
                    BubunKui(9, II) = BubunKui(8, II)
                    BubunKui(8, II) = BubunKui(7, II)
                Next
                BubunKui(7, 0) = BubunKui(6, 0)
                BubunKui(7, 1) = 0.5
                BubunKui(7, 2) = 0.5
            ElseIf DFileVerRead < 300 Then
                ' From 200 to 299, the old row 10 moves to row 11 and row 10 becomes 1.
                For II = 0 To 2
                    BubunKui(11, II) = BubunKui(10, II)
                    BubunKui(10, II) = 1
                Next

            End If
            If DFileVerRead >= 105 Then
                DatTitle = LineInput(FileNum)
                ' The KT block exists from version 105. It starts with KT_RootSw, the material
                ' values and four sets of KT switches and Gb.
                Input(FileNum, Kui.KT_RootSw)
                Input(FileNum, Kui.Fyk)
                Input(FileNum, Kui.Fuk)
                Input(FileNum, Kui.Zsa)
                Input(FileNum, Kui.Fck)
                Input(FileNum, Kui.ZcaLimitSw)
                Input(FileNum, Kui.ZcaLimit)
                For Mi = 0 To 3
                    Input(FileNum, Kui.KT_KentoSw安全(Mi))
                    Input(FileNum, Kui.KT_KentoSw部分(Mi))
                    Input(FileNum, Kui.KT_Gb(Mi))
                Next
                If DFileVerRead >= 108 Then
                    ' KT_AB and the per-group KT_c, KT_Idx and KT_Hon exist from version 108.
                    Input(FileNum, Kui.KT_AB)
                    For III = 0 To Jj - 1
                        Input(FileNum, Kui.KT_c(III))
                        Input(FileNum, Kui.KT_Idx(III))
                        Input(FileNum, Kui.KT_Hon(III))
                    Next
                End If
                For III = 0 To Jj - 1
                    Input(FileNum, Kui.KT_Umekomi_L(III))
                    Input(FileNum, Kui.KT_Osikomi_D(III))
                    Input(FileNum, Kui.KT_Hikinuki_D(III))
                    Input(FileNum, Kui.KT_HD_Um(III))
                    Input(FileNum, Kui.KT_HD_Rk(III))
                    Input(FileNum, Kui.KT_Osikomi_P(III))
                    Input(FileNum, Kui.KT_Hikinuki_P(III))
                    Input(FileNum, Kui.KT_P(III))
                    Input(FileNum, Kui.KT_TD(III))
                    Input(FileNum, Kui.KT_SendanTS(III))
                    Input(FileNum, Kui.KT_RibuN(III))
                    Input(FileNum, Kui.KT_Plate_L(III))
                    Input(FileNum, Kui.KT_Plate_B(III))
                Next
                Input(FileNum, Kui.KT_TeiDanSw)
                For j = 0 To Jj - 1
                    Input(FileNum, Kui.KT_Osikomi_TeidanL(j))
                    Input(FileNum, Kui.KT_Hikinuki_TeidanL(j))
                Next
                For III = 0 To 2
                    Input(FileNum, Kui.KT_Gi(III))
                Next
                Input(FileNum, Kui.KT_Gm)
                ' 11 x 3 x 2 BubunKTMain values are read in index order. The branch taken inside
                ' the loop does not change which cell is read.
                For Mi = 0 To 10
                    For II = 0 To 2
                        For j = 0 To 1
                            If II = 2 And j = 1 Then
                                Input(FileNum, BubunKTMain(Mi, II, j))
                            Else
                                Input(FileNum, BubunKTMain(Mi, II, j))
                            End If
                        Next
                    Next
                Next
                If DFileVerRead >= 200 Then
                    ' From version 200 BubunKTEtc is read over its full second dimension. Older
                    ' files hold only the first 13 rows, and the rest are not assigned.
                    Hm = BubunKTEtc.GetLength(1)
                Else
                    Hm = 13
                End If
                For Mi = 0 To 9
                    For II = 0 To Hm - 1
                        For j = 0 To BubunKTEtc.GetLength(2) - 1
                            For k = 0 To BubunKTEtc.GetLength(3) - 1
                                If j = 2 And k = 1 Then
                                    Input(FileNum, BubunKTEtc(Mi, II, j, k))
                                Else
                                    Input(FileNum, BubunKTEtc(Mi, II, j, k))
                                End If
                            Next
                        Next
                    Next
                Next

            End If

        End If

        '***************
        'Bishop
        '***************
        If DFileVerRead >= 202 Then
            DatTitle = LineInput(FileNum)           '
            ' From version 202 the Bishop values are written straight into frmBishop出力.SDWOut,
            ' reached through the form's name, so they land in that object and not in a module
            ' record.
            Input(FileNum, frmBishop出力.SDWOut.SuteTop(0))
            Input(FileNum, frmBishop出力.SDWOut.SuteTop(1))
            Input(FileNum, frmBishop出力.SDWOut.SuteBtm(0))
            Input(FileNum, frmBishop出力.SDWOut.SuteBtm(1))
            Input(FileNum, frmBishop出力.SDWOut.NoriB(0))
            Input(FileNum, frmBishop出力.SDWOut.NoriB(1))
            Input(FileNum, frmBishop出力.SDWOut.NoriKo(0))
            Input(FileNum, frmBishop出力.SDWOut.NoriKo(1))
            Input(FileNum, frmBishop出力.SDWOut.NeBlkB(0))
            Input(FileNum, frmBishop出力.SDWOut.NeBlkB(1))
            Input(FileNum, frmBishop出力.SDWOut.NeBlkH(0))
            Input(FileNum, frmBishop出力.SDWOut.NeBlkH(1))
            Input(FileNum, frmBishop出力.SDWOut.NeGanma)

            Input(FileNum, frmBishop出力.SDWOut.Fai(0))
            Input(FileNum, frmBishop出力.SDWOut.Fai(1))
            Input(FileNum, frmBishop出力.SDWOut.GanmaHo(0))
            Input(FileNum, frmBishop出力.SDWOut.GanmaHo(1))
            Input(FileNum, frmBishop出力.SDWOut.GanmaSi(0))
            Input(FileNum, frmBishop出力.SDWOut.GanmaSi(1))
            Input(FileNum, frmBishop出力.SDWOut.GanmaSu(0))
            Input(FileNum, frmBishop出力.SDWOut.GanmaSu(1))
            Input(FileNum, frmBishop出力.SDWOut.C0(0))
            Input(FileNum, frmBishop出力.SDWOut.C0(1))
            Input(FileNum, frmBishop出力.SDWOut.K(0))
            Input(FileNum, frmBishop出力.SDWOut.K(1))
        End If

        If DFileVerRead >= 204 Then
            DatTitle = LineInput(FileNum)         '
            ' From version 204 there are two groups of Z400, Z490 and Z570, each group behind its
            ' own header line.
            Input(FileNum, Kui.Z400(0))
            Input(FileNum, Kui.Z490(0))
            Input(FileNum, Kui.Z570(0))
            DatTitle = LineInput(FileNum)         '
            Input(FileNum, Kui.Z400(1))
            Input(FileNum, Kui.Z490(1))
            Input(FileNum, Kui.Z570(1))
        End If

        ' Files up to 205 with Jo.KisoPtn = 1 have Doa.TeigenSw cleared. This must run after both
        ' values have been read.
        If DFileVerRead <= 205 And Jo.KisoPtn = 1 And Doa.TeigenSw = 1 Then
            Doa.TeigenSw = 0
        End If

        '津波
        If DFileVerRead >= 300 Then
            DatTitle = LineInput(FileNum)
            ' The SindoSansyutu section exists from version 300. The scalar settings come first,
            ' then two sets of KhSw, NValue, KhValue and E0Value.
            Input(FileNum, SindoSansyutu.Gensui)      '減衰係数
            Input(FileNum, SindoSansyutu.Time_I)
            Input(FileNum, SindoSansyutu.DoujiSw)
            Input(FileNum, SindoSansyutu.KhNbai)
            Input(FileNum, SindoSansyutu.SBaneSw)
            Input(FileNum, SindoSansyutu.Ramuda24)
            Input(FileNum, SindoSansyutu.DD)
            Input(FileNum, SindoSansyutu.BB)
            Input(FileNum, SindoSansyutu.nn)
            Input(FileNum, SindoSansyutu.LL)

            For III = 0 To 1

                Input(FileNum, SindoSansyutu.KhSw(III))
                Input(FileNum, SindoSansyutu.NValue(III))      '       N値
                Input(FileNum, SindoSansyutu.KhValue(III))      '       Kh
                Input(FileNum, SindoSansyutu.E0Value(III))      '       E0

            Next

            DatTitle = LineInput(FileNum)
            Input(FileNum, SindoSansyutu.Cal_Sp)
            Input(FileNum, SindoSansyutu.Cal_Fp)
            Input(FileNum, SindoSansyutu.Cmb_Fpc)
            If DFileVerRead >= 406 Then       'Ver4.06
                ' From version 406 the number of records comes from KysCnt in the file. Older
                ' files always hold exactly two records (indices 0 and 1).
                Input(FileNum, SindoSansyutu.KysCnt)
                For III = 0 To SindoSansyutu.KysCnt - 1

                    Input(FileNum, SindoSansyutu.mdWr(III))
                    Input(FileNum, SindoSansyutu.GalData(III))
                    Input(FileNum, SindoSansyutu.SndData(III))
                    Input(FileNum, SindoSansyutu.mdTs(III))
                    Input(FileNum, SindoSansyutu.jsnH(III))
                    Input(FileNum, SindoSansyutu.jsnV(III))
                    Input(FileNum, SindoSansyutu.jsnM(III))
                    Input(FileNum, SindoSansyutu.DrtH(III))
                    Input(FileNum, SindoSansyutu.DrtV(III))
                    Input(FileNum, SindoSansyutu.DrtR(III))
                    Input(FileNum, SindoSansyutu.mdKr(III))

                Next
            Else
                For III = 0 To 1

                    Input(FileNum, SindoSansyutu.mdWr(III))
                    Input(FileNum, SindoSansyutu.GalData(III))
                    Input(FileNum, SindoSansyutu.SndData(III))
                    Input(FileNum, SindoSansyutu.mdTs(III))
                    Input(FileNum, SindoSansyutu.jsnH(III))
                    Input(FileNum, SindoSansyutu.jsnV(III))
                    Input(FileNum, SindoSansyutu.jsnM(III))
                    Input(FileNum, SindoSansyutu.DrtH(III))
                    Input(FileNum, SindoSansyutu.DrtV(III))
                    Input(FileNum, SindoSansyutu.DrtR(III))
                    Input(FileNum, SindoSansyutu.mdKr(III))


                Next
            End If
            ' The time/acceleration list exists only when the Cal_Sp just read is 1: a count D_np
            ' followed by that many pairs.
            If SindoSansyutu.Cal_Sp = 1 Then
                DatTitle = LineInput(FileNum)
                Input(FileNum, SindoSansyutu.D_np)
                For III = 0 To SindoSansyutu.D_np - 1
                    Input(FileNum, SindoSansyutu.D_Tim(III))      'ｔ秒
                    Input(FileNum, SindoSansyutu.D_Gal(III))      ' gal
                Next
            End If
        End If

        '矢板
        If DFileVerRead >= 400 Then       'Ver4.00
            DatTitle = LineInput(FileNum)         '
            DatTitle = LineInput(FileNum)         '
            ' The Yaita section exists from version 400. It starts after two header lines.
            Input(FileNum, Yaita.Keisiki)
            Input(FileNum, Yaita.ZaiUUU)
            Input(FileNum, Yaita.ZaiHat)
            Input(FileNum, Yaita.ZaiKou)
            For III = 0 To 2
                Input(FileNum, Yaita.KyoyouOu(III))
            Next
            Input(FileNum, Yaita.KouFukuOu)
            Input(FileNum, Yaita.YanguK)

            Input(FileNum, Yaita.YaitaChou)
            Input(FileNum, Yaita.Umitankyori)
            Input(FileNum, Yaita.SIndex)         '選択断面インデックス

            ' Files older than 411 number the chosen section one lower from 16 onward. Index 16
            ' becomes 17, while 15 and below stay as they are.
            If DFileVerRead < 411 Then
                If Yaita.SIndex >= 16 Then
                    Yaita.SIndex += 1
                End If
            End If

            Input(FileNum, Yaita.Kxx.nm(0))


            Input(FileNum, Yaita.Kxx.ysw(0))
            Input(FileNum, Yaita.Kxx.W(0))
            Input(FileNum, Yaita.Kxx.m_A(0))
            Input(FileNum, Yaita.Kxx.II(0))
            Input(FileNum, Yaita.Kxx.ZZ(0))


            Input(FileNum, Yaita.Y_GaikeiInput)
            Input(FileNum, Yaita.Y_AtusaInput)
            Input(FileNum, Yaita.Y_TugiteInput)
            Input(FileNum, Yaita.Y_TugiteYukoInput)
            Input(FileNum, Yaita.Y_AA_Input)
            Input(FileNum, Yaita.Y_II_Input)
            Input(FileNum, Yaita.Y_ZZ_Input)

            Input(FileNum, Yaita.K_FusyokuSw)
            Input(FileNum, Yaita.K_YukoKetaN)
            Input(FileNum, Yaita.K_MaruSw)         '○で表示Sw

        End If

        If DFileVerRead >= 401 Then       'Ver4.01
            ' From version 401: Yaita.Ansiji as 2 x 3 x 2 values, then Siji_Alfa and Siji_Beta.
            DatTitle = LineInput(FileNum)         '項目行
            For i = 0 To 1
                For ii = 0 To 2
                    For k = 0 To 1
                        Input(FileNum, Yaita.Ansiji(i, ii, k))
                    Next
                Next
            Next
            Input(FileNum, Yaita.Siji_Alfa)
            Input(FileNum, Yaita.Siji_Beta)
        End If
        ' Files older than 409 have no ground-height fields in the Ha records. Every entry gets
        ' KP(0).PA.Y, so this must run after the KP points have been read.
        If DFileVerRead < 409 Then
            For i = 0 To 9
                Ha(i).Fr地盤高 = KP(0).PA.Y
                Ha(i).津波式G地盤高 = KP(0).PA.Y
            Next
        End If
        If DFileVerRead >= 410 Then
            ' Kui.KExportSw exists only from version 410 and is the last field read.
            Input(FileNum, Kui.KExportSw)

        End If

        'ファイルを閉じる
        FileClose(FileNum)

        ' 0 means the whole file was read. The -1 returns above cover only a missing file and a
        ' refused version.
        Read_DFile = 0
        Catch
            FileClose(FileNum)
            ' The exception is thrown again so the caller sees the original error. The file number
            ' was already closed on the line before.
            Throw
        End Try
    End Function

End Module
