' Loads a tagged text file of calculated pile results into the shared case arrays (Kento, Q,
' PdwHosoku, KT_Cal, SindoCal) for up to ten design cases. Each line that exactly matches a
' "##...##" tag starts a section, and Input then pulls that section's comma-separated values, with
' ##Case番号## choosing which case index the following sections fill. Cast failures and engineering
' warnings are collected during the loop and shown in one message each afterwards. The summed
' loads of every active case are then clipped and scaled by Kui.FnlJyudanKankaku. A missing file
' or a newer file version returns -1.
Imports System.IO

Partial Module IO


    '***********************************************************************************
    '　機能：杭式の計算値を読み込む
    '　引数：[I/ ]DataFileName 読みこむファイル名
    '　戻値：
    '　備考：
    '***********************************************************************************
    Public Function Read_CFile_杭式(ByVal DataFileName As String) As Integer


        ' A missing file shows a message and returns -1 before a file number is taken; the normal
        ' path never assigns the result, so the Integer result is left at its default 0 and
        ' callers can tell failure only by -1.
        If Not File.Exists(DataFileName) Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Read_CFile_杭式 = -1
            Exit Function
        End If

        '定数
        Dim CFileVer, CaseNo, i, KoumukuNo, n, strlng, nn As Integer
        ' Vi, Hi, Mi and Yi are scratch slots reused by every section, and their meaning depends
        ' on the tag: in the forQ and 補足表 sections Vi and Hi carry the two values of a pair, not a
        ' vertical and a horizontal force.
        Dim Vi, Hi, Mi, Yi As Double

        Dim FreNo As Integer    'ファイルの空き番号
        Dim s As String 'ファイルより読み込んだ1行文字
        ' stErr gathers the tag lines of sections that failed to parse, and stWarning gathers
        ' engineering warnings; each is shown once, after the whole file has been read.
        Dim stErr As String = ""  'エラー行を記録
        Dim stWarning As String = ""  'エラー行を記録

        s = ""

        'ファイルオープン
        FreNo = FreeFile()

        'ファイルオープン
        FileOpen(FreNo, DataFileName, OpenMode.Input)

        ' Each pass reads one line, and any line that matches no tag is skipped. Sections may come
        ' in any order, but every case-indexed section writes to index i from the latest
        ' ##Case番号##, so i stays 0 until the first such tag.
        Do While Not EOF(FreNo)
            Try
                s = LineInput(FreNo)
                Select Case s
                    Case "##バージョン##"
                        ' A file without a version tag skips this check, since CFileVer stays at
                        ' its default 0.
                        Input(FreNo, CFileVer)
                        ' A newer file version stops the read and returns -1 after closing the
                        ' file; values stored earlier in this call are not undone.
                        If CFileVer > Hensu.CFileVer Then
                            Dim strErr As String = "読み込みエラー"
                            Dim s1 As String = "現在のシステムより新しいバージョンのシステムで計算されたデータは読み込みました。" & Chr(13) &
                               "計算を中止します。"
                            Dim fat As MsgBoxStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Information
                            MsgBox(s1, fat, strErr)
                            FileClose(FreNo)
                            Read_CFile_杭式 = -1
                            Exit Function
                        End If

                    Case "##Case番号##"
                        Input(FreNo, CaseNo)
                        ' Case numbers in the file are 1-based, so case 3 gives i = 2. A number
                        ' outside the arrays fails only when a later section indexes with it, and
                        ' that exception is not a cast exception, so the file is closed and the
                        ' exception is passed on.
                        i = CaseNo - 1

                    Case "##杭結果##"

                        ' Two result entries are read for each case, with indices 0 and 1, each
                        ' made of four values.
                        For KoumukuNo = 0 To 1
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Input(FreNo, Mi)
                            Input(FreNo, Yi)
                            Kento(i).KuiV(KoumukuNo) = Vi
                            Kento(i).KuiH(KoumukuNo) = Hi
                            Kento(i).KuiM(KoumukuNo) = Mi
                            Kento(i).KuiY(KoumukuNo) = Yi

                            ' And binds tighter than Or, so this is (Hou 0 and H below -1e-7) or
                            ' (Hou 1 and H above 1e-7). It runs once per entry, so one case can
                            ' add the same warning twice.
                            If Kento(i).Hou = 0 And Hi < -0.0000001 Or Kento(i).Hou = 1 And Hi > 0.0000001 Then
                                stWarning = stWarning & _
                                            "検討ケースNo" & (i + 1) & _
                                            "において、水平力の合計が検討方向と逆方向(受働方向)になりました。" & vbCrLf & vbCrLf
                            End If

                        Next KoumukuNo

                        ' For Kento方法 0 or 2, the entry 1 read from the file is discarded and
                        ' replaced by entry 0, so the check below sees the same values twice.
                        If Jo.Kento方法 = 0 Or Jo.Kento方法 = 2 Then
                        Kento(i).KuiV(1) = Kento(i).KuiV(0)
                        Kento(i).KuiH(1) = Kento(i).KuiH(0)
                        Kento(i).KuiM(1) = Kento(i).KuiM(0)
                        Kento(i).KuiY(1) = Kento(i).KuiY(0)
                        End If

                        ' The Y test runs after that copy and uses a tolerance of 1e-5, so Y =
                        ' -0.002 warns while Y = -0.000001 does not.
                        If (Kui.CalPtn = 3 Or Kui.CalPtn = 4 Or Kui.CalPtn = 2) AndAlso _
                            (Kento(i).KuiY(0) < -0.00001 Or Kento(i).KuiY(1) < -0.00001) Then

                            stWarning = stWarning & "検討ケースNo" & (i + 1) & _
                            "において、水平力の合力の作用位置がマイナス(地中部)となりました。" & vbCrLf

                            ' Given the condition above, the Else branch is reached only for
                            ' CalPtn 2, so the warning names the method that matches the pattern.
                            If Kui.CalPtn = 3 Then
                                stWarning = stWarning & "C型地盤"
                            ElseIf Kui.CalPtn = 4 Then
                                stWarning = stWarning & "S型地盤"
                            Else
                                stWarning = stWarning & "チャンの方法"
                            End If
                            stWarning = stWarning & "では地上部に水平力の合力の作用位置が来ることが前提のため、" & _
                                        "計算結果が正しく計算されない可能性があります。" & vbCrLf & vbCrLf
                        End If

                    Case "##慣性力forQ##"
                        ' All forQ sections share one layout and differ only in the fixed second
                        ' index n of Q. A count comes first, then that many value pairs, with the
                        ' first value of each pair going to PH and the second to hh. A count of 0
                        ' or less stores N but reads no pairs. The slots used are 2, 3, 5, 7 and 9
                        ' through 18.
                        n = 2
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##主働土圧forQ##"
                        n = 3
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##受働土圧forQ##"
                        n = 5
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##波圧forQ##"
                        n = 7
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##静水圧forQ##"
                        n = 9
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##動水圧forQ##"
                        n = 10
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##他集中１forQ##"
                        n = 11
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##他集中２forQ##"
                        n = 12
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##他集中３forQ##"
                        n = 13
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##他集中４forQ##"
                        n = 14
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##他集中５forQ##"
                        n = 15
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##他分布１forQ##"
                        n = 16
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##他分布２forQ##"
                        n = 17
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##他分布３forQ##"
                        n = 18
                        Input(FreNo, nn)
                        Q(i, n).N = nn
                        For KoumukuNo = 0 To (Q(i, n).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Q(i, n).PH(KoumukuNo) = Vi
                            Q(i, n).hh(KoumukuNo) = Hi
                        Next KoumukuNo

                    Case "##動水圧補足表##"
                        ' This section has the same count-then-pairs layout as the forQ sections
                        ' but fills PdwHosoku(i): the first value of each pair goes to y and the
                        ' second to Pdw.
                        Input(FreNo, nn)
                        PdwHosoku(i).N = nn
                        For KoumukuNo = 0 To (PdwHosoku(i).N - 1)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            PdwHosoku(i).y(KoumukuNo) = Vi
                            PdwHosoku(i).Pdw(KoumukuNo) = Hi
                        Next KoumukuNo

                    '   ●合力ver
                    Case "##合力自重##"
                        ' Every 合力 section reads all four values, V, H, M and Y, so the file
                        ' position stays aligned even where only some are kept. Vertical
                        ' components store V in KPV and M in KMV, and horizontal components store
                        ' H in KPH and Y in KMH.
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 0) = Vi
                        KT_Cal.KMV(i, 0) = Mi

                    Case "##合力浮力##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 1) = Vi
                        KT_Cal.KMV(i, 1) = Mi

                    Case "##合力慣性力##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        ' Hou 0 keeps the sign and any other Hou value negates it, so Hou = 1 with
                        ' H = 12.5 stores KPH(i, 2) = -12.5.
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 2) = Hi
                            KT_Cal.KMH(i, 2) = Yi
                        Else
                            KT_Cal.KPH(i, 2) = -Hi
                            KT_Cal.KMH(i, 2) = -Yi
                        End If

                    Case "##合力主働土圧##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        ' Active earth pressure fills both sides, with the vertical part in column
                        ' 4 and the horizontal part in column 3.
                        KT_Cal.KPV(i, 4) = Vi
                        KT_Cal.KMV(i, 4) = Mi
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 3) = Hi
                            KT_Cal.KMH(i, 3) = Yi
                        Else
                            KT_Cal.KPH(i, 3) = -Hi
                            KT_Cal.KMH(i, 3) = -Yi
                        End If

                    Case "##合力受働土圧##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 6) = Vi
                        KT_Cal.KMV(i, 6) = Mi
                        ' Passive pressure is signed the opposite way from the other horizontal
                        ' loads: it is negated for Hou 0 and kept as read otherwise.
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 5) = -Hi
                            KT_Cal.KMH(i, 5) = -Yi
                        Else
                            KT_Cal.KPH(i, 5) = Hi
                            KT_Cal.KMH(i, 5) = Yi
                        End If

                    Case "##合力波圧##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 7) = Hi
                            KT_Cal.KMH(i, 7) = Yi
                        Else
                            KT_Cal.KPH(i, 7) = -Hi
                            KT_Cal.KMH(i, 7) = -Yi
                        End If

                    Case "##合力揚圧力##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 8) = Vi
                        KT_Cal.KMV(i, 8) = Mi

                    '   ●合力ver
                    Case "##合力静水圧##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 9) = Hi
                            KT_Cal.KMH(i, 9) = Yi
                        Else
                            KT_Cal.KPH(i, 9) = -Hi
                            KT_Cal.KMH(i, 9) = -Yi
                        End If

                    '   ●合力ver
                    Case "##合力動水圧##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 10) = Hi
                            KT_Cal.KMH(i, 10) = Yi
                        Else
                            KT_Cal.KPH(i, 10) = -Hi
                            KT_Cal.KMH(i, 10) = -Yi
                        End If

                    '▽他強制力系^^^^分割なしver
                    Case "##合力他集中１##"
                        ' Each 他集中 section uses a pair of columns, putting the vertical part in
                        ' 11, 13, 15, 17 or 19 and the horizontal part in the next column up.
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 11) = Vi
                        KT_Cal.KMV(i, 11) = Mi
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 12) = Hi
                            KT_Cal.KMH(i, 12) = Yi
                        Else
                            KT_Cal.KPH(i, 12) = -Hi
                            KT_Cal.KMH(i, 12) = -Yi
                        End If

                    Case "##合力他集中２##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 13) = Vi
                        KT_Cal.KMV(i, 13) = Mi
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 14) = Hi
                            KT_Cal.KMH(i, 14) = Yi
                        Else
                            KT_Cal.KPH(i, 14) = -Hi
                            KT_Cal.KMH(i, 14) = -Yi
                        End If

                    Case "##合力他集中３##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 15) = Vi
                        KT_Cal.KMV(i, 15) = Mi
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 16) = Hi
                            KT_Cal.KMH(i, 16) = Yi
                        Else
                            KT_Cal.KPH(i, 16) = -Hi
                            KT_Cal.KMH(i, 16) = -Yi
                        End If
                    Case "##合力他集中４##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 17) = Vi
                        KT_Cal.KMV(i, 17) = Mi
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 18) = Hi
                            KT_Cal.KMH(i, 18) = Yi
                        Else
                            KT_Cal.KPH(i, 18) = -Hi
                            KT_Cal.KMH(i, 18) = -Yi
                        End If
                    Case "##合力他集中５##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 19) = Vi
                        KT_Cal.KMV(i, 19) = Mi
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 20) = Hi
                            KT_Cal.KMH(i, 20) = Yi
                        Else
                            KT_Cal.KPH(i, 20) = -Hi
                            KT_Cal.KMH(i, 20) = -Yi
                        End If

                    '▽他強制力系^^^^分布ありver
                    Case "##合力他分布H１##"
                        ' The 他分布H sections fill only horizontal columns 21 to 23, while the 他分布V
                        ' sections further down fill only vertical columns 24 to 26.
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 21) = Hi
                            KT_Cal.KMH(i, 21) = Yi
                        Else
                            KT_Cal.KPH(i, 21) = -Hi
                            KT_Cal.KMH(i, 21) = -Yi
                        End If

                    Case "##合力他分布H２##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 22) = Hi
                            KT_Cal.KMH(i, 22) = Yi
                        Else
                            KT_Cal.KPH(i, 22) = -Hi
                            KT_Cal.KMH(i, 22) = -Yi
                        End If

                    Case "##合力他分布H３##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        If Kento(i).Hou = 0 Then
                            KT_Cal.KPH(i, 23) = Hi
                            KT_Cal.KMH(i, 23) = Yi
                        Else
                            KT_Cal.KPH(i, 23) = -Hi
                            KT_Cal.KMH(i, 23) = -Yi
                        End If

                    Case "##合力他分布V１##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 24) = Vi
                        KT_Cal.KMV(i, 24) = Mi

                    Case "##合力他分布V２##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 25) = Vi
                        KT_Cal.KMV(i, 25) = Mi

                    Case "##合力他分布V３##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        KT_Cal.KPV(i, 26) = Vi
                        KT_Cal.KMV(i, 26) = Mi

                    Case "##堤体重心パラメータ##"
                        Input(FreNo, nn)
                        ' Each entry reads an integer index strlng and then four values. VV, VX
                        ' and VY are overwritten on every pass, so only the last entry remains,
                        ' while V2 keeps one value per index.
                        For KoumukuNo = 0 To (nn - 1)
                            Input(FreNo, strlng)
                            Input(FreNo, Vi)
                            Input(FreNo, Hi)
                            Input(FreNo, Mi)
                            Input(FreNo, Yi)

                            SindoCal.VV = Vi
                            SindoCal.VX = Hi
                            SindoCal.VY = Mi
                            SindoCal.V2(strlng) = Yi

                            ' The centroid is recomputed only when V is above 0.0001; otherwise GX
                            ' and GY keep their earlier values. For example, V = 200 and H = 500
                            ' pass 2.5 to funMarume.
                            If Vi > 0.0001 Then
                                SindoCal.GX = funMarume(Hi / Vi, 0.001, 0)
                                SindoCal.GY = funMarume(Mi / Vi, 0.001, 0)
                            End If
                        Next KoumukuNo
                        ' Reaching this section ends the call. The file is closed and the function
                        ' exits, so no later lines are read, and the error and warning messages,
                        ' the clipping and the scaling below do not run for this read.
                        FileClose(FreNo)
                        Exit Function
                    Case "##矢板1枚当たり外力##"
                        Input(FreNo, Vi)
                        Input(FreNo, Hi)
                        Input(FreNo, Mi)
                        Input(FreNo, Yi)
                        ' The per-sheet-pile values are stored exactly as read, with no sign
                        ' change for direction.
                        Kento(i).YaitaVSiji = Vi
                        Kento(i).YaitaHSiji = Hi
                        Kento(i).YaitaMVSiji = Mi
                        Kento(i).YaitaMHSiji = Yi
                    Case "##強制終了##"
                End Select

            Catch ex As InvalidCastException
                ' s still holds the tag line of the section being read, so the message names the
                ' section, not the bad value. Only InvalidCastException is recorded here; other
                ' exceptions close the file and are passed on. Values
                ' stored before the failure stay, and the rest of that section is then read line
                ' by line and ignored unless a line matches a tag.
                stErr += s & vbCrLf
            Catch ex As Exception
                ' Any exception other than a cast failure closes the file first, so the file
                ' number is not left open, and Throw then passes on the same exception with its
                ' stack.
                FileClose(FreNo)
                Throw
            End Try

        Loop

        '読み込みエラーがある場合、警告
        If stErr <> "" Then
            ' The message lists the tag line of each section that failed to parse, one per line.
            MsgBox(stErr & vbCrLf & _
                   "で非数値を読み込みました" & vbCrLf & _
                   "データを確認してください！", MsgBoxStyle.Critical, "読み込みエラー！")
        End If

        If stWarning <> "" Then

            ' The closing request to check the data is added once, after all the warnings.
            stWarning = stWarning & "データ及び帳票をご確認ください！" & vbCrLf & vbCrLf
            MsgBox(stWarning & vbCrLf, MsgBoxStyle.Exclamation, "注意")
        End If

        ' The file is closed only after both messages have been dismissed.
        FileClose(FreNo)

        '過度に大きな数値をカットする
        'データでは今回より多く計算していることがあるが、出力は最大「運動数」のため
        For i = 0 To 9
            ' The loop is fixed at ten cases, so Kento must have at least ten entries; only cases
            ' with a nonzero Sw are touched.
            If Kento(i).Sw <> 0 Then

                ' The column count is taken from the second dimension of KFlg, so KPV, KPH, KMV
                ' and KMH must have at least that many columns. Only values above 999999.9 are
                ' reset to 0, and large negative values are kept.
                For j = 0 To KT_Cal.KFlg.GetLength(1) - 1
                    If KT_Cal.KPV(i, j) > 999999.9 Then KT_Cal.KPV(i, j) = 0
                    If KT_Cal.KPH(i, j) > 999999.9 Then KT_Cal.KPH(i, j) = 0
                    If KT_Cal.KMV(i, j) > 999999.9 Then KT_Cal.KMV(i, j) = 0
                    If KT_Cal.KMH(i, j) > 999999.9 Then KT_Cal.KMH(i, j) = 0
                Next
            End If
        Next

        ' Scaling runs after clipping, so the 999999.9 limit applies to unscaled values; for
        ' example, KPV = 120 with a factor of 2.5 becomes 300. Only the KT_Cal sums are scaled,
        ' while the Kento pile results and the Q tables stay as read.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then

                For j = 0 To KT_Cal.KFlg.GetLength(1) - 1
                    KT_Cal.KPV(i, j) = Kui.FnlJyudanKankaku * KT_Cal.KPV(i, j)
                    KT_Cal.KPH(i, j) = Kui.FnlJyudanKankaku * KT_Cal.KPH(i, j)
                    KT_Cal.KMV(i, j) = Kui.FnlJyudanKankaku * KT_Cal.KMV(i, j)
                    KT_Cal.KMH(i, j) = Kui.FnlJyudanKankaku * KT_Cal.KMH(i, j)
                Next
            End If
        Next

End Function
End Module
