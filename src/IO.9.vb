' Reads a sectioned text result file for one case KNo with the legacy Visual Basic file functions
' and spreads its values over shared state: KuiDanmenCal, KuiDanmenFAf and KuiDanmenFBf, Flame_Nor
' and Kento. The main loop reads one line at a time, and an exact marker line picks a section
' handler. Each handler uses Input and LineInput to consume its own data lines, so the next line
' read is the following marker; any line matching no marker is skipped. Most handlers load a
' KuiDanmenPara working object with Copy from KuiDanmenCal(KNo, Sn, fno), overwrite the fields
' read from the file, and Copy it back. Callers must have sized KuiDanmenCal and set Kui.RetuN,
' SouN and Kento(KNo).Jou before calling.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Module IO

    ''' <summary>
    ''' Returns -1 in three cases: the file is missing, the computation-error section reports a
    ''' count of 1, or any average beta diverged. Values already stored before an error stay in the
    ''' shared arrays, because nothing is rolled back. Message boxes are shown directly from here,
    ''' so the function is not silent.
    ''' </summary>
    Public Function Read_PilResult(ByVal KNo As Integer, ByVal DataFileName As String) As Integer
        '****************************************************
        '　機能：PilResult.txtを読み込む
        '　入力：KNo     （対象杭No）
        '　　　：DataFileName　（対象PilResultファイル）
        '　出力：0（正常），－1（エラー）
        '　備考：
        '****************************************************
        Dim i As Double
        ' The scratch Doubles i through v are reused by every section, and their meaning changes
        ' from section to section. Read the Input order of a section to learn what a variable
        ' holds there, not its letter.
        Dim j As Double
        Dim k As Double
        Dim L As Double
        Dim m As Double
        Dim n As Double
        Dim o As Double
        Dim p As Double
        Dim q As Double
        Dim r As Double
        Dim s As Double
        Dim t As Double
        Dim u As Double
        Dim v As Double
        ' File number from FreeFile. It is closed on every exit path: the early return in the
        ' error section, the Catch block, and the normal close after the loop.
        Dim x As Integer
        Dim Rvalue As Integer
        Dim Buf As String
        Dim LineBuf As String
        ' Kaisu is overwritten constantly: it holds counts, a fno selector, flags and folder
        ' numbers. A For loop evaluates its bounds only once, so overwriting Kaisu inside a loop
        ' does not change how many times that loop runs.
        Dim Kaisu As Integer
        Dim Sn As Integer

        ' Working copies for the copy-modify-copy-back pattern. They are re-prepared with ini and
        ' Copy for each column, so values from one column do not carry into the next.
        Dim bv_KuiDanmen_tmp As New KuiDanmenPara
        Dim cej_KuiDanmen_tmp As New KuiDanmenPara
        Dim cgl_FlamePara As New FlamePara
        ' Row indices where a point is inserted into the per-block list (cgn_Sita) or into the
        ' envelope list (cgn_Sita2). A value can remain from an earlier point when the search
        ' below finds no stopping row.
        Dim cgn_Sita As Integer
        Dim cgn_Sita2 As Integer

        ' Separate working objects for the spring, parameter, origin displacement and pile-head
        ' sections. Each is prepared the same way, with ini from SouN and then Copy.
        Dim cek_KuiDanmen As New KuiDanmenPara
        Dim Shukusi_KuiDanmen As New KuiDanmenPara
        Dim Henni_KuiDanmen As New KuiDanmenPara
        Dim fp_KuiDanmen As New KuiDanmenPara

        ' Node and member counts of the frame model. Each is read from the file, not derived.
        Dim BuzaiN As Integer
        Dim SettenN As Integer


        ' Gathers one line per diverged average beta. It is checked only after the whole file is
        ' read, so every divergence is reported at once.
        Dim msg As String
        ' Tsub is indexed by the column number Sn (0 to 5) in the divergence message below.
        Dim Tsub() As String = {"[１列目]", "[２列目]", "[３列目]", "[４列目]", "[５列目]", "[６列目]"}
        ' TsubF is indexed by fno (0 or 1) and TsubH by kbk (0 or 1) when the divergence message
        ' is built.
        Dim TsubF(1) As String
        TsubF(0) = "[腐食前]"
        TsubF(1) = "[腐食後]"
        Dim TsubH(1) As String
        TsubH(0) = "[特性値]"
        TsubH(1) = "[設計用値]"


        '2009/10/26***********************
        msg = ""
        '*********************************

        '*************************************************
        'PilResult.txtをOPEN
        '*************************************************
        If File.Exists(DataFileName) = False Then
            ' A missing file returns -1 before any shared state is touched.
            MsgBox(DataFileName + "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If

        Buf = ""

        ' The file is opened in Input mode. Input reads one comma- or line-delimited field, and
        ' LineInput reads the rest of the current line; the readers below rely on mixing the two.
        x = FreeFile()
        FileOpen(x, DataFileName, OpenMode.Input)
        ' The Try closes the file and rethrows on any read or conversion failure, which keeps the
        ' file number from leaking.
        Try

        ' The order of sections in the file does not matter to the dispatch. However, several
        ' handlers start from data that earlier steps or earlier sections placed in KuiDanmenCal.
        Do Until EOF(x)
            Buf = LineInput(x)
            Select Case Buf
                ' Layout: a count, then the rest of the line. Only when the count is 1 is a column
                ' index read and the read aborted. For any other count nothing more is consumed
                ' here, and the following lines are skipped as non-markers.
                Case "##計算時エラー##"
                    Input(x, Kaisu)
                    Input(x, Buf)
                    If Kaisu = 1 Then
                        Input(x, Sn)
                        ' Sn + 1 is added before the & concatenation, so column index 2 is shown
                        ' as column 3.
                        MsgBox("【" & Kento(KNo).Name & "】 " & Sn + 1 & "列目でβが計算できませんでした" & vbNewLine & _
                               "杭長が短すぎます" & vbNewLine & _
                               "計算を中止します", MsgBoxStyle.Critical, "計算時エラー")
                        FileClose(x)
                        Return -1
                    End If
                ' Layout: a column count, then one block per column. Each block holds a layer
                ' count, a header line, and one row per layer. A count that differs from SouN of
                ' entry fno 0 only raises a notice, and reading continues with the file's count.
                Case "##地盤反力と特性値##"
                    Input(x, Kaisu)
                    Input(x, Buf)
                    For Sn = 0 To Kaisu - 1
                        Input(x, Kaisu)
                        Input(x, Buf)
                        If Kaisu <> KuiDanmenCal(KNo, Sn, 0).SouN Then
                            MsgBox("PilResultのSouNが異なります！ Read_PilResult()")
                        End If

                        ' Skips the header line above the layer rows.
                        LineBuf = LineInput(x)
                        For kbk = 0 To Kaisu - 1
                            ' The first field of each row is read into Kaisu and dropped. The
                            ' outer and inner loop bounds were fixed earlier, so overwriting Kaisu
                            ' here is harmless to both loops.
                            Input(x, Kaisu)
                            Input(x, i)                 'Lv(上限)

                            Input(x, j)                 'Lv(下限)
                            Input(x, k)                 '排土側Kh
                            Input(x, L)                 '掘削側Kh
                            Input(x, m)                 '排土側β
                            Input(x, n)                 '掘削側β
                            Input(x, o)                 '排土側D
                            Input(x, p)                 '掘削側D


                            ' The field after p is read straight into r. Row order is therefore
                            ' the leading integer followed by i, j, k, L, m, n, o, p, r, s, t, u
                            ' and v.
                            Input(x, r)                 '掘削側I
                            Input(x, s)                 '排土側1/β直下=下の上でのβ
                            Input(x, t)                 '掘削側1/β直下=下の上でのβ
                            Input(x, u)                 '掘削側平均β▲をはずす
                            Input(x, v)                 '平均D

                            ' Both entries receive the Lv limits. Entry fno 0 gets the 排土側 values
                            ' k, m, o and r, and entry fno 1 gets the 掘削側 values L, n, p and s.
                            ' KuiDanmenFAf is keyed by (Sn, Kento(KNo).Jou) rather than KNo, so
                            ' the last case read with the same Jou overwrites the data of earlier
                            ' cases.
                            For fno = 0 To 1
                                KuiDanmenCal(KNo, Sn, fno).Lv上限(kbk) = i    '計算定数
                                KuiDanmenCal(KNo, Sn, fno).Lv下限(kbk) = j
                                If fno = 0 Then
                                    KuiDanmenCal(KNo, Sn, fno).Khk(kbk) = k   '計算定数
                                    KuiDanmenCal(KNo, Sn, fno).bek(kbk) = m   '計算定数
                                    KuiDanmenCal(KNo, Sn, fno).Khd(kbk) = o   '計算定数
                                    KuiDanmenCal(KNo, Sn, fno).bed(kbk) = r   '計算定数
                                Else
                                    KuiDanmenCal(KNo, Sn, fno).Khk(kbk) = L  '計算定数
                                    KuiDanmenCal(KNo, Sn, fno).bek(kbk) = n   '計算定数
                                    KuiDanmenCal(KNo, Sn, fno).Khd(kbk) = p   '計算定数
                                    KuiDanmenCal(KNo, Sn, fno).bed(kbk) = s   '計算定数
                                End If

                                KuiDanmenFAf(Sn, Kento(KNo).Jou).Lv上限(kbk) = i   'フレームモデル作成用
                                KuiDanmenFAf(Sn, Kento(KNo).Jou).Lv下限(kbk) = j   'フレームモデル作成用
                                If fno <> 0 Then
                                    KuiDanmenFAf(Sn, Kento(KNo).Jou).Khk(kbk) = L  'フレームモデル作成用
                                    KuiDanmenFAf(Sn, Kento(KNo).Jou).bek(kbk) = n  'フレームモデル作成用
                                    KuiDanmenFAf(Sn, Kento(KNo).Jou).Khd(kbk) = p  'フレームモデル作成用
                                    KuiDanmenFAf(Sn, Kento(KNo).Jou).bed(kbk) = s  'フレームモデル作成用
                                End If

                            Next
                        Next
                        ' Four average betas follow a header line, in the order (kbk0,fno0),
                        ' (kbk0,fno1), (kbk1,fno0), (kbk1,fno1). Entry fno 0 mirrors into
                        ' KuiDanmenFBf and entry fno 1 into KuiDanmenFAf.
                        LineBuf = LineInput(x)
                        For kbk = 0 To 1
                            For fno = 0 To 1
                                Input(x, i)
                                ' A value below -999.99 counts as divergence. For KNo=0, Sn=1,
                                ' fno=1, kbk=0 the line starts "[検討ケース1][２列目][腐食後][特性値]". The
                                ' value is still stored after the message is added.
                                If i < -999.99 Then
                                    msg = msg + "[検討ケース" + CStr(KNo + 1) + "]" + Tsub(Sn) + TsubF(fno) + TsubH(kbk) + "1/βでの平均βが発散しました！" + vbNewLine
                                End If
                                KuiDanmenCal(KNo, Sn, fno).Beta(kbk).AveBeta = i
                                If fno = 0 Then
                                    KuiDanmenFBf(Sn, Kento(KNo).Jou).Beta(kbk).AveBeta = i
                                Else
                                    KuiDanmenFAf(Sn, Kento(KNo).Jou).Beta(kbk).AveBeta = i
                                End If
                            Next
                        Next
                        ' Beta1 uses the same four-value order and mirroring as AveBeta above.
                        LineBuf = LineInput(x)
                        For lkbk = 0 To 1
                            For fno = 0 To 1
                                Input(x, i)
                                KuiDanmenCal(KNo, Sn, fno).Beta(lkbk).Beta1 = i
                                If fno = 0 Then
                                    KuiDanmenFBf(Sn, Kento(KNo).Jou).Beta(lkbk).Beta1 = i
                                Else
                                    KuiDanmenFAf(Sn, Kento(KNo).Jou).Beta(lkbk).Beta1 = i
                                End If
                            Next
                        Next
                        ' Here kbk plays the role of fno. Each of the two rows gives AveKh for
                        ' Beta(0) and Beta(1), plus one AveD and one AveI written to both Beta
                        ' entries. Row 0 mirrors to KuiDanmenFBf and row 1 to KuiDanmenFAf.
                        LineBuf = LineInput(x)
                        For kbk = 0 To 1
                            Input(x, i)
                            Input(x, j)
                            Input(x, k)
                            Input(x, L)
                            KuiDanmenCal(KNo, Sn, kbk).Beta(0).AveKh = i
                            KuiDanmenCal(KNo, Sn, kbk).Beta(1).AveKh = j
                            For lkbk = 0 To 1
                                KuiDanmenCal(KNo, Sn, kbk).Beta(lkbk).AveD = k
                                KuiDanmenCal(KNo, Sn, kbk).Beta(lkbk).AveI = L
                            Next
                            If kbk = 0 Then
                                KuiDanmenFBf(Sn, Kento(KNo).Jou).Beta(0).AveKh = i
                                KuiDanmenFBf(Sn, Kento(KNo).Jou).Beta(1).AveKh = j
                                For lkbk = 0 To 1
                                    KuiDanmenFBf(Sn, Kento(KNo).Jou).Beta(lkbk).AveD = k
                                    KuiDanmenFBf(Sn, Kento(KNo).Jou).Beta(lkbk).AveI = L
                                Next
                            Else
                                KuiDanmenFAf(Sn, Kento(KNo).Jou).Beta(0).AveKh = i
                                KuiDanmenFAf(Sn, Kento(KNo).Jou).Beta(1).AveKh = j
                                For lkbk = 0 To 1
                                    KuiDanmenFAf(Sn, Kento(KNo).Jou).Beta(lkbk).AveD = k
                                    KuiDanmenFAf(Sn, Kento(KNo).Jou).Beta(lkbk).AveI = L
                                Next
                            End If
                        Next
                    Next
                ' Kaisu is the highest block index. Blocks 0 through Hani are read, so Hani=1
                ' means two blocks are read and merged into envelope slot 2. The column count
                ' comes from Kui.RetuN, not from the file, and only entry fno 1 is read and
                ' written back.
                Case "##断面力・変位##"
                    Input(x, Kaisu)
                    Input(x, Buf)
                    Dim Hani As Integer
                    Hani = Kaisu
                    For Sn = 0 To Kui.RetuN - 1

                        Dim fno As Integer
                        fno = 1
                        ' The working object is prepared with ini using SouN and loaded with Copy
                        ' from entry fno 1. Fields the file does not carry therefore keep their
                        ' stored values when the object is written back.
                        bv_KuiDanmen_tmp.ini(KuiDanmenCal(KNo, Sn, fno).SouN)
                        bv_KuiDanmen_tmp.Copy(KuiDanmenCal(KNo, Sn, fno))


                        ''''''''''''''''''''''''''''''''''
                        ' 初期設定のデータ読込処理
                        ''''''''''''''''''''''''''''''''''
                        Dim MoSn_1m_tmp() As MoSn_1mPara
                        ' MoSn_1m_tmp has slots for blocks 0 and 1 only. It keeps each block's
                        ' rows as read, before the three points are inserted, so the envelope
                        ' compares the original rows index by index.
                        ReDim MoSn_1m_tmp(1)
                        '読込処理
                        For fno = 0 To 1
                            MoSn_1m_tmp(fno).ini()
                        Next

                        ' These arrays are indexed by (point number 1 to 3, block). They keep the
                        ' raw point records for the envelope step. Sw_tmp starts at -1, meaning
                        ' not present.
                        Dim x_tmp(3, 1) As Double
                        Dim xx_tmp(3, 1) As Double
                        Dim D_tmp(3, 1) As Double
                        Dim H_tmp(3, 1) As Double
                        Dim v_tmp(3, 1) As Double
                        Dim P_tmp(3, 1) As Double
                        Dim S_tmp(3, 1) As Double
                        Dim M_tmp(3, 1) As Double
                        Dim Sw_tmp(3, 1) As Integer

                        ' Here fno only walks the four point rows for resetting; it is not a block
                        ' index.
                        For fno = 0 To 3
                            For lkbk = 0 To 1
                                x_tmp(fno, lkbk) = 0.0#
                                xx_tmp(fno, lkbk) = 0.0#
                                D_tmp(fno, lkbk) = 0.0#
                                H_tmp(fno, lkbk) = 0.0#
                                v_tmp(fno, lkbk) = 0.0#
                                P_tmp(fno, lkbk) = 0.0#
                                S_tmp(fno, lkbk) = 0.0#
                                M_tmp(fno, lkbk) = 0.0#
                                Sw_tmp(fno, lkbk) = -1
                            Next
                        Next


                        ' Each block has a row count, a skipped line, and N rows of nine fields.
                        ' Block 1 loses its HenniH and HenniV when Kui.ヒンジ変位Sw is 0.
                        For fno = 0 To Hani
                            Input(x, Kaisu)      'fno
                            Input(x, Buf)
                            bv_KuiDanmen_tmp.MoSn_1m(fno).N = Kaisu
                            Buf = LineInput(x)
                            For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(fno).N - 1
                                Input(x, i)      'L
                                Input(x, j)      'x
                                Input(x, k)      'D
                                Input(x, L)      'H
                                Input(x, m)      'v
                                Input(x, n)      'P
                                Input(x, o)      '土圧
                                Input(x, p)      'モーメント
                                Input(x, Kaisu)  'Folder_No

                                bv_KuiDanmen_tmp.MoSn_1m(fno).KL(kbk) = i
                                bv_KuiDanmen_tmp.MoSn_1m(fno).XX(kbk) = j
                                bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk) = k
                                bv_KuiDanmen_tmp.MoSn_1m(fno).HenniH(kbk) = L
                                bv_KuiDanmen_tmp.MoSn_1m(fno).HenniV(kbk) = m
                                bv_KuiDanmen_tmp.MoSn_1m(fno).JikuP(kbk) = n
                                bv_KuiDanmen_tmp.MoSn_1m(fno).Sn(kbk) = o
                                bv_KuiDanmen_tmp.MoSn_1m(fno).Mo(kbk) = p
                                bv_KuiDanmen_tmp.MoSn_1m(fno).FNo(kbk) = Kaisu
                                If Kui.ヒンジ変位Sw = 0 And fno = 1 Then
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).HenniH(kbk) = 0.0
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).HenniV(kbk) = 0.0
                                End If
                            Next
                            ' The last row's KL is replaced by Kui.fnlKuiChou(Sn) unless both
                            ' Kui.CalPtn and Kui.仮想固定点法Sw equal 1.
                            If Kui.CalPtn <> 1 Or Kui.仮想固定点法Sw <> 1 Then
                                '仮想固定点法でない場合に、フルケースの場合として、途中打切り後の観測点を
                                'フル長としてセットする。
                                bv_KuiDanmen_tmp.MoSn_1m(fno).KL(bv_KuiDanmen_tmp.MoSn_1m(fno).N - 1) = Kui.fnlKuiChou(Sn)
                            End If

                            '初期設定まとめ
                            MoSn_1m_tmp(fno).Copy(bv_KuiDanmen_tmp.MoSn_1m(fno))
                            'MMax情報
                            Buf = LineInput(x)
                            ' The snapshot above was taken before the points are inserted. Three
                            ' point records follow, each with nine fields and the rest of the
                            ' line. A folder number of 0 or more marks the point as present. All
                            ' fields go into the *_tmp arrays whether or not the point is present.
                            For lkbk = 1 To 3
                                Input(x, x_tmp(lkbk, fno))      '1/β地点 位置  L
                                Input(x, xx_tmp(lkbk, fno))     '1/β地点 位置 x
                                Input(x, D_tmp(lkbk, fno))      '1/β地点 位置 D
                                Input(x, H_tmp(lkbk, fno))      '1/β地点 位置 H
                                Input(x, v_tmp(lkbk, fno))      '1/β地点 位置 v
                                Input(x, P_tmp(lkbk, fno))      '1/β地点 位置 P
                                Input(x, S_tmp(lkbk, fno))      '1/β地点 位置 土圧
                                Input(x, M_tmp(lkbk, fno))      '1/β地点 位置 モーメント
                                Input(x, Kaisu)  '1/β地点 Folder_No
                                Input(x, Buf)
                                If Kaisu >= 0 Then

                                    Sw_tmp(lkbk, fno) = 1

                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxMo(lkbk) = M_tmp(lkbk, fno)
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxDL(lkbk) = D_tmp(lkbk, fno)
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxKL(lkbk) = x_tmp(lkbk, fno)
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxSw(lkbk) = Sw_tmp(lkbk, fno)
                                    ' The search stops at the first row whose DL matches within
                                    ' 0.0001, in which case nothing is inserted. Otherwise it
                                    ' stops at the first row with a smaller DL, which assumes DL
                                    ' falls row by row. Example: rows 10, 8, 6 and point DL 7 give
                                    ' cgn_Sita=2, and after insertion the rows are 10, 8, 7, 6.
                                    Kaisu = 0
                                    For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(fno).N - 1
                                        If System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxDL(lkbk) - bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk)) < 0.0001 Then
                                            Kaisu = 1
                                            cgn_Sita = kbk
                                            Exit For
                                        ElseIf bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxDL(lkbk) > bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk) Then
                                            cgn_Sita = kbk
                                            Exit For
                                        End If
                                    Next
                                    If Kaisu = 0 Then      'すでに近接データがある場合は設定しない。
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).N += 1
                                        ' Rows shift down one place from the end to open slot
                                        ' cgn_Sita. The row arrays must already have room for the
                                        ' extra row.
                                        For kbk = bv_KuiDanmen_tmp.MoSn_1m(fno).N - 1 To cgn_Sita + 1 Step -1
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).KL(kbk) = bv_KuiDanmen_tmp.MoSn_1m(fno).KL(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).XX(kbk) = bv_KuiDanmen_tmp.MoSn_1m(fno).XX(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk) = bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).HenniH(kbk) = bv_KuiDanmen_tmp.MoSn_1m(fno).HenniH(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).HenniV(kbk) = bv_KuiDanmen_tmp.MoSn_1m(fno).HenniV(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).JikuP(kbk) = bv_KuiDanmen_tmp.MoSn_1m(fno).JikuP(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).Sn(kbk) = bv_KuiDanmen_tmp.MoSn_1m(fno).Sn(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).Mo(kbk) = bv_KuiDanmen_tmp.MoSn_1m(fno).Mo(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).FNo(kbk) = bv_KuiDanmen_tmp.MoSn_1m(fno).FNo(kbk - 1)
                                        Next
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).KL(cgn_Sita) = x_tmp(lkbk, fno)
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).XX(cgn_Sita) = xx_tmp(lkbk, fno)
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).DL(cgn_Sita) = D_tmp(lkbk, fno)
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).HenniH(cgn_Sita) = H_tmp(lkbk, fno)
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).HenniV(cgn_Sita) = v_tmp(lkbk, fno)
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).JikuP(cgn_Sita) = P_tmp(lkbk, fno)
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).Sn(cgn_Sita) = S_tmp(lkbk, fno)
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).Mo(cgn_Sita) = M_tmp(lkbk, fno)
                                        ' The inserted row takes the FNo of the row above it, or 0
                                        ' when it becomes the first row.
                                        If cgn_Sita > 0 Then
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).FNo(cgn_Sita) = bv_KuiDanmen_tmp.MoSn_1m(fno).FNo(cgn_Sita - 1)
                                        Else
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).FNo(cgn_Sita) = 0
                                        End If
                                    End If
                                Else
                                    ' For an absent point MmaxNo is set to -1 here. For a present
                                    ' point MmaxNo is set later, once every insertion has fixed
                                    ' the row order.
                                    Sw_tmp(lkbk, fno) = -1
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxSw(lkbk) = Sw_tmp(lkbk, fno)
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxNo(lkbk) = -1
                                End If
                            Next
                            ' When the joint flag is positive, TNo becomes the first row whose DL
                            ' matches 継手位置DL. If no row matches, TNo keeps its earlier value.
                            Input(x, Kaisu)                     '継手フラグ
                            Input(x, Buf)
                            bv_KuiDanmen_tmp.MoSn_1m(fno).TugiFNo = Kaisu
                            If Kaisu > 0 Then
                                For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(fno).N - 1
                                    If System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk) - bv_KuiDanmen_tmp.継手位置DL) < 0.0001 Then
                                        bv_KuiDanmen_tmp.MoSn_1m(fno).TNo = kbk
                                        Exit For
                                    End If
                                Next
                            End If

                            ' Each of these pairs follows its own skipped label line.
                            Buf = LineInput(x)
                            Input(x, i)                      'Mmax1_2Mo
                            Input(x, j)                      'Mmax1_2KL
                            bv_KuiDanmen_tmp.MoSn_1m(fno).Mmax1_2Mo = i
                            bv_KuiDanmen_tmp.MoSn_1m(fno).Mmax1_2KL = j
                            Buf = LineInput(x)
                            Input(x, i)                      '杭頭係数
                            Input(x, j)                      '杭頭変位
                            bv_KuiDanmen_tmp.MoSn_1m(fno).KHeadKeisya = i
                            bv_KuiDanmen_tmp.MoSn_1m(fno).KHeadHenni = j
                            Buf = LineInput(x)
                            ' The node count is followed by one line and then InputN rows of four
                            ' values. These rows are stored apart from the main rows.
                            Input(x, Kaisu)                      '節点数
                            Input(x, Buf)
                            bv_KuiDanmen_tmp.MoSn_1m(fno).InputN = Kaisu
                            Buf = LineInput(x)
                            For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(fno).InputN - 1
                                Input(x, i)                       'DL
                                Input(x, j)                       'KL
                                Input(x, k)                       'Sn
                                Input(x, L)                       'Mo
                                bv_KuiDanmen_tmp.MoSn_1m(fno).InputDL(kbk) = i
                                bv_KuiDanmen_tmp.MoSn_1m(fno).InputKL(kbk) = j
                                bv_KuiDanmen_tmp.MoSn_1m(fno).InputSn(kbk) = k
                                bv_KuiDanmen_tmp.MoSn_1m(fno).InputMo(kbk) = L
                            Next

                            ''''''''''''''''''''''''''
                            ' Flag関連
                            ''''''''''''''''''''''''''
                            Dim Hikiman_tmp As Double
                            Dim jnt_tmp As Integer
                            jnt_tmp = 1
                            ' The reference level is 地表面DL plus Kento(KNo).KuiY(1). It is matched
                            ' below against row DL values to find PNo.
                            Hikiman_tmp = bv_KuiDanmen_tmp.地表面DL + Kento(KNo).KuiY(jnt_tmp)

                            ' The index lookups run after all insertions so the indices are final.
                            ' The loop does not exit on a match, so the last matching row wins. An
                            ' index that never matches keeps its previous value.
                            For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(fno).N - 1
                                If System.Math.Abs(bv_KuiDanmen_tmp.地表面DL - bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk)) < 0.0001 Then
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).GNo = kbk
                                End If

                                If System.Math.Abs(Hikiman_tmp - bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk)) < 0.0001 Then
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).PNo = kbk
                                End If
                                If System.Math.Abs(TeimenLv - bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk)) < 0.0001 Then
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).SNo = kbk
                                End If

                                For lkbk = 1 To 3
                                    If bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxSw(lkbk) >= 0 Then
                                        If System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxDL(lkbk) - bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk)) < 0.0001 Then
                                            bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxNo(lkbk) = kbk
                                        End If
                                    End If
                                Next
                            Next
                            ' Slot 0 holds the overall maximum, stored as an absolute value. The
                            ' strict < keeps the first row among ties: Mo = 5, -8, 8 gives
                            ' MmaxMo(0)=8 at row 1.
                            bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxSw(0) = -1
                            bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxMo(0) = 0.0#
                            For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(fno).N - 1
                                If System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxMo(0)) < System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(fno).Mo(kbk)) Then
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxMo(0) = System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(fno).Mo(kbk))
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxDL(0) = bv_KuiDanmen_tmp.MoSn_1m(fno).DL(kbk)
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxKL(0) = bv_KuiDanmen_tmp.MoSn_1m(fno).KL(kbk)
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxSw(0) = 1
                                    bv_KuiDanmen_tmp.MoSn_1m(fno).MmaxNo(0) = kbk
                                End If
                            Next
                            ' FCnt is one more than the FNo of the last row.
                            bv_KuiDanmen_tmp.MoSn_1m(fno).FCnt = bv_KuiDanmen_tmp.MoSn_1m(fno).FNo(bv_KuiDanmen_tmp.MoSn_1m(fno).N - 1) + 1

                        Next


                        ''''''''''''''''''''''''''''''''''
                        '  最大モーメント包絡データの作成
                        ''''''''''''''''''''''''''''''''''


                        If Hani = 0 Then
                            ' With a single block, the envelope is that block as it stands, points
                            ' included.
                            bv_KuiDanmen_tmp.MoSn_1m(2).Copy(bv_KuiDanmen_tmp.MoSn_1m(0))
                        Else

                            ' The envelope row count comes from block 0, and rows are paired by
                            ' index with block 1. Both blocks must therefore list the same rows in
                            ' the same order.
                            bv_KuiDanmen_tmp.MoSn_1m(2).N = MoSn_1m_tmp(0).N


                            '比較配列の作成(自分の結果がどっちのケースかというフラグ）
                            For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(2).N - 1
                                Dim tmpFlg As Integer
                                tmpFlg = 0
                                ' The block with the larger |Mo| supplies every field of the row
                                ' except HenniH, and ties go to block 0. Example: Mo -12 and 10
                                ' give flag 0. MoFlg records which block was chosen.
                                If System.Math.Abs(MoSn_1m_tmp(0).Mo(kbk)) < System.Math.Abs(MoSn_1m_tmp(1).Mo(kbk)) Then tmpFlg = 1
                                bv_KuiDanmen_tmp.MoSn_1m(2).KL(kbk) = MoSn_1m_tmp(tmpFlg).KL(kbk)
                                bv_KuiDanmen_tmp.MoSn_1m(2).XX(kbk) = MoSn_1m_tmp(tmpFlg).XX(kbk)
                                bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk) = MoSn_1m_tmp(tmpFlg).DL(kbk)
                                bv_KuiDanmen_tmp.MoSn_1m(2).FNo(kbk) = MoSn_1m_tmp(tmpFlg).FNo(kbk)
                                bv_KuiDanmen_tmp.MoSn_1m(2).HenniV(kbk) = MoSn_1m_tmp(tmpFlg).HenniV(kbk)


                                Dim HenniH_0 As Double
                                Dim HenniH_1 As Double
                                HenniH_0 = MoSn_1m_tmp(0).HenniH(kbk)
                                HenniH_1 = MoSn_1m_tmp(1).HenniH(kbk)

                                ' Values above 999999999 are treated as 0. HenniH is then chosen
                                ' separately by larger magnitude, with ties going to block 1: 0.3
                                ' and -0.5 give -0.5.
                                If HenniH_0 > 999999999.0# Then HenniH_0 = 0.0#
                                If HenniH_1 > 999999999.0# Then HenniH_1 = 0.0#

                                If System.Math.Abs(HenniH_0) > System.Math.Abs(HenniH_1) Then
                                    bv_KuiDanmen_tmp.MoSn_1m(2).HenniH(kbk) = HenniH_0
                                Else
                                    bv_KuiDanmen_tmp.MoSn_1m(2).HenniH(kbk) = HenniH_1
                                End If

                                bv_KuiDanmen_tmp.MoSn_1m(2).JikuP(kbk) = MoSn_1m_tmp(tmpFlg).JikuP(kbk)
                                bv_KuiDanmen_tmp.MoSn_1m(2).Sn(kbk) = MoSn_1m_tmp(tmpFlg).Sn(kbk)
                                bv_KuiDanmen_tmp.MoSn_1m(2).Mo(kbk) = MoSn_1m_tmp(tmpFlg).Mo(kbk)
                                bv_KuiDanmen_tmp.MoSn_1m(2).MoFlg(kbk) = tmpFlg
                            Next
                            '1/βの比較
                            For lkbk = 1 To 3
                                ' A point that is present in either block enters the envelope. The
                                ' larger |M| wins, with ties to block 0, and the absent block's
                                ' raw values take part in that comparison because they were read
                                ' regardless.
                                If bv_KuiDanmen_tmp.MoSn_1m(0).MmaxSw(lkbk) = 1 Or bv_KuiDanmen_tmp.MoSn_1m(1).MmaxSw(lkbk) = 1 Then
                                    Dim Flg_tmp As Integer
                                    Flg_tmp = 0
                                    If System.Math.Abs(M_tmp(lkbk, 0)) < System.Math.Abs(M_tmp(lkbk, 1)) Then Flg_tmp = 1
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxSw(lkbk) = 1
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxMo(lkbk) = M_tmp(lkbk, Flg_tmp)
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxDL(lkbk) = D_tmp(lkbk, Flg_tmp)
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxKL(lkbk) = x_tmp(lkbk, Flg_tmp)

                                    Dim n_tmp As Integer
                                    n_tmp = 0
                                    ' This uses the same search and insertion as the per-block
                                    ' step, with MoFlg shifted along and set to the winning block.
                                    For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(2).N - 1
                                        If System.Math.Abs(D_tmp(lkbk, Flg_tmp) - bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk)) < 0.0001 Then
                                            n_tmp = 1
                                            cgn_Sita2 = kbk
                                            Exit For
                                        ElseIf D_tmp(lkbk, Flg_tmp) > bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk) Then
                                            cgn_Sita2 = kbk
                                            Exit For
                                        End If
                                    Next
                                    If n_tmp = 0 Then      'すでに近接データがある場合は設定しない。
                                        bv_KuiDanmen_tmp.MoSn_1m(2).N += 1
                                        For kbk = bv_KuiDanmen_tmp.MoSn_1m(2).N - 1 To cgn_Sita2 + 1 Step -1
                                            bv_KuiDanmen_tmp.MoSn_1m(2).KL(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).KL(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(2).XX(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).XX(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(2).HenniH(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).HenniH(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(2).HenniV(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).HenniV(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(2).JikuP(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).JikuP(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(2).Sn(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).Sn(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(2).Mo(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).Mo(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(2).FNo(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).FNo(kbk - 1)
                                            bv_KuiDanmen_tmp.MoSn_1m(2).MoFlg(kbk) = bv_KuiDanmen_tmp.MoSn_1m(2).MoFlg(kbk - 1)
                                        Next
                                        bv_KuiDanmen_tmp.MoSn_1m(2).KL(cgn_Sita2) = x_tmp(lkbk, Flg_tmp)
                                        bv_KuiDanmen_tmp.MoSn_1m(2).XX(cgn_Sita2) = xx_tmp(lkbk, Flg_tmp)
                                        bv_KuiDanmen_tmp.MoSn_1m(2).DL(cgn_Sita2) = D_tmp(lkbk, Flg_tmp)
                                        bv_KuiDanmen_tmp.MoSn_1m(2).HenniH(cgn_Sita2) = H_tmp(lkbk, Flg_tmp)
                                        bv_KuiDanmen_tmp.MoSn_1m(2).HenniV(cgn_Sita2) = v_tmp(lkbk, Flg_tmp)
                                        bv_KuiDanmen_tmp.MoSn_1m(2).JikuP(cgn_Sita2) = P_tmp(lkbk, Flg_tmp)
                                        bv_KuiDanmen_tmp.MoSn_1m(2).Sn(cgn_Sita2) = S_tmp(lkbk, Flg_tmp)
                                        bv_KuiDanmen_tmp.MoSn_1m(2).Mo(cgn_Sita2) = M_tmp(lkbk, Flg_tmp)
                                        If cgn_Sita2 > 0 Then
                                            bv_KuiDanmen_tmp.MoSn_1m(2).FNo(cgn_Sita2) = bv_KuiDanmen_tmp.MoSn_1m(2).FNo(cgn_Sita2 - 1)
                                        Else
                                            bv_KuiDanmen_tmp.MoSn_1m(2).FNo(cgn_Sita2) = 0
                                        End If
                                        bv_KuiDanmen_tmp.MoSn_1m(2).MoFlg(cgn_Sita2) = Flg_tmp
                                    End If
                                Else
                                    ' A point absent in both blocks stays absent in the envelope.
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxSw(lkbk) = -1
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxNo(lkbk) = -1
                                End If
                            Next

                            ' Joint data for the envelope comes from block 0.
                            bv_KuiDanmen_tmp.MoSn_1m(2).TugiFNo = bv_KuiDanmen_tmp.MoSn_1m(0).TugiFNo
                            If bv_KuiDanmen_tmp.MoSn_1m(2).TugiFNo > 0 Then
                                For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(2).N - 1
                                    If System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk) - bv_KuiDanmen_tmp.継手位置DL) < 0.0001 Then
                                        bv_KuiDanmen_tmp.MoSn_1m(2).TNo = kbk
                                        Exit For
                                    End If
                                Next
                            End If
                            Dim Hikiman_tmp As Double
                            Dim jnt_tmp As Integer
                            jnt_tmp = 1
                            Hikiman_tmp = bv_KuiDanmen_tmp.地表面DL + Kento(KNo).KuiY(jnt_tmp)

                            ''''''''''''''''''''''''''''''''
                            ' 各最大モーメント用処理
                            ''''''''''''''''''''''''''''''''
                            For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(2).N - 1
                                ' These lookups mirror the per-block ones but run on slot 2, after
                                ' the envelope insertions.
                                If System.Math.Abs(bv_KuiDanmen_tmp.地表面DL - bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk)) < 0.0001 Then
                                    bv_KuiDanmen_tmp.MoSn_1m(2).GNo = kbk
                                End If

                                If System.Math.Abs(Hikiman_tmp - bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk)) < 0.0001 Then
                                    bv_KuiDanmen_tmp.MoSn_1m(2).PNo = kbk
                                End If
                                If System.Math.Abs(TeimenLv - bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk)) < 0.0001 Then
                                    bv_KuiDanmen_tmp.MoSn_1m(2).SNo = kbk
                                End If
                                For lkbk = 1 To 3
                                    If bv_KuiDanmen_tmp.MoSn_1m(2).MmaxSw(lkbk) >= 0 Then
                                        If System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(2).MmaxDL(lkbk) - bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk)) < 0.0001 Then
                                            bv_KuiDanmen_tmp.MoSn_1m(2).MmaxNo(lkbk) = kbk
                                        End If
                                    End If
                                Next
                            Next
                            ' MmaxFlg takes the MoFlg of the maximum row. If every Mo is 0, the
                            ' flag keeps its previous value.
                            bv_KuiDanmen_tmp.MoSn_1m(2).MmaxSw(0) = -1
                            bv_KuiDanmen_tmp.MoSn_1m(2).MmaxMo(0) = 0.0#
                            For kbk = 0 To bv_KuiDanmen_tmp.MoSn_1m(2).N - 1
                                If System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(2).MmaxMo(0)) < System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(2).Mo(kbk)) Then
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxMo(0) = System.Math.Abs(bv_KuiDanmen_tmp.MoSn_1m(2).Mo(kbk))
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxDL(0) = bv_KuiDanmen_tmp.MoSn_1m(2).DL(kbk)
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxKL(0) = bv_KuiDanmen_tmp.MoSn_1m(2).KL(kbk)
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxSw(0) = 1
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxNo(0) = kbk
                                    bv_KuiDanmen_tmp.MoSn_1m(2).MmaxFlg = bv_KuiDanmen_tmp.MoSn_1m(2).MoFlg(kbk)
                                End If
                            Next
                            bv_KuiDanmen_tmp.MoSn_1m(2).FCnt = bv_KuiDanmen_tmp.MoSn_1m(2).FNo(bv_KuiDanmen_tmp.MoSn_1m(2).N - 1) + 1

                        End If


                        ' Only entry fno 1 is written back. Entry fno 0 is not changed by this
                        ' section.
                        KuiDanmenCal(KNo, Sn, 1).Copy(bv_KuiDanmen_tmp)

                    Next
                ' After one header line, each column has eight values, which are stored into the
                ' fields below in read order.
                Case "##変位法バネ##"
                    LineBuf = LineInput(x)

                    Dim fno As Integer
                    For Sn = 0 To Kui.RetuN - 1
                        fno = 1
                        cej_KuiDanmen_tmp.ini(KuiDanmenCal(KNo, Sn, fno).SouN)
                        cej_KuiDanmen_tmp.Copy(KuiDanmenCal(KNo, Sn, fno))

                        Input(x, j)      'K1
                        Input(x, k)      'K2
                        Input(x, L)      'K3
                        Input(x, m)      'K4
                        Input(x, n)      'Kvfor変位
                        Input(x, o)      'Kv0
                        Input(x, p)      'Kv1
                        Input(x, q)      'Kv2

                        cej_KuiDanmen_tmp.K1 = j
                        cej_KuiDanmen_tmp.K2 = k
                        cej_KuiDanmen_tmp.K3 = L
                        cej_KuiDanmen_tmp.K4 = m
                        cej_KuiDanmen_tmp.Kvfor変位 = n
                        cej_KuiDanmen_tmp.Kv0 = o
                        cej_KuiDanmen_tmp.Kv1 = p
                        cej_KuiDanmen_tmp.Kv2 = q

                        KuiDanmenCal(KNo, Sn, fno).Copy(cej_KuiDanmen_tmp)
                    Next

                ' Four values per column are stored in read order into paraLD, paraLL, paraDD and
                ' paraAA.
                Case "##aパラメータ##"
                    LineBuf = LineInput(x)

                    Dim fno As Integer
                    For Sn = 0 To Kui.RetuN - 1
                        fno = 1
                        cek_KuiDanmen.ini(KuiDanmenCal(KNo, Sn, fno).SouN)
                        cek_KuiDanmen.Copy(KuiDanmenCal(KNo, Sn, fno))

                        Input(x, j)      'Lパラメータ
                        Input(x, k)      'δパラメータ
                        Input(x, L)      'Dパラメータ
                        Input(x, m)      'αパラメータ

                        cek_KuiDanmen.paraLD = j
                        cek_KuiDanmen.paraLL = k
                        cek_KuiDanmen.paraDD = L
                        cek_KuiDanmen.paraAA = m
                        KuiDanmenCal(KNo, Sn, fno).Copy(cek_KuiDanmen)
                    Next

                ' One triple is read once and written to GDeltaXk, GDeltaYk and GAlfak of every
                ' column. A second triple then goes to the matching d fields. With RetuN=3, all
                ' three columns get identical values.
                Case "##原点変位##"
                    LineBuf = LineInput(x)

                    Input(x, i)
                    Input(x, j)
                    Input(x, k)
                    Dim fno As Integer
                    For Sn = 0 To Kui.RetuN - 1
                        fno = 1
                        Shukusi_KuiDanmen.ini(KuiDanmenCal(KNo, Sn, fno).SouN)
                        Shukusi_KuiDanmen.Copy(KuiDanmenCal(KNo, Sn, fno))
                        Shukusi_KuiDanmen.GDeltaXk = i
                        Shukusi_KuiDanmen.GDeltaYk = j
                        Shukusi_KuiDanmen.GAlfak = k
                        KuiDanmenCal(KNo, Sn, 1).Copy(Shukusi_KuiDanmen)
                    Next
                    Input(x, i)
                    Input(x, j)
                    Input(x, k)

                    For Sn = 0 To Kui.RetuN - 1
                        fno = 1
                        Henni_KuiDanmen.ini(KuiDanmenCal(KNo, Sn, fno).SouN)
                        Henni_KuiDanmen.Copy(KuiDanmenCal(KNo, Sn, fno))
                        Henni_KuiDanmen.GDeltaXd = i
                        Henni_KuiDanmen.GDeltaYd = j
                        Henni_KuiDanmen.GAlfad = k
                        KuiDanmenCal(KNo, Sn, 1).Copy(Henni_KuiDanmen)
                    Next
                ' Eight values per column fill KHeadItem(0) through KHeadItem(7).
                Case "##杭頭変位及び作用力##"
                    Buf = LineInput(x)            '杭頭変位及び作用力
                    Dim fno As Integer
                    For Sn = 0 To Kui.RetuN - 1
                        fno = 1
                        fp_KuiDanmen.ini(KuiDanmenCal(KNo, Sn, fno).SouN)
                        fp_KuiDanmen.Copy(KuiDanmenCal(KNo, Sn, fno))

                        For Kbk = 0 To 7
                            Input(x, i)
                            fp_KuiDanmen.KHeadItem(Kbk) = i
                        Next
                        KuiDanmenCal(KNo, Sn, fno).Copy(fp_KuiDanmen)
                    Next

                ' Nodes and members are read into local arrays first and then moved into
                ' cgl_FlamePara. A count of 0 gives empty arrays, because ReDim (-1) creates a
                ' zero-length array, and the loops are skipped.
                Case "##フレームモデル##"
                    cgl_FlamePara.ini()
                    '読込処理
                    Input(x, SettenN)
                    Input(x, Buf)
                    LineBuf = LineInput(x)
                    Dim ft_Setten_tmp_x() As Double
                    Dim ft_Setten_tmp_y() As Double
                    Dim ft_Setten_tmp_kh() As Double
                    Dim ft_Setten_tmp_kv() As Double
                    Dim ft_Setten_tmp_kh29() As Double
                    Dim ft_Setten_tmp_kv29() As Double
                    Dim ft_Setten_tmp_kj() As Integer
                    Dim ft_Setten_tmp_hh() As Double
                    Dim ft_Setten_tmp_vv() As Double
                    Dim ft_Setten_tmp_mm() As Double

                    ReDim ft_Setten_tmp_x(SettenN - 1)
                    ReDim ft_Setten_tmp_y(SettenN - 1)
                    ReDim ft_Setten_tmp_kh(SettenN - 1)
                    ReDim ft_Setten_tmp_kv(SettenN - 1)
                    ReDim ft_Setten_tmp_kh29(SettenN - 1)
                    ReDim ft_Setten_tmp_kv29(SettenN - 1)
                    ReDim ft_Setten_tmp_kj(SettenN - 1)
                    ReDim ft_Setten_tmp_hh(SettenN - 1)
                    ReDim ft_Setten_tmp_vv(SettenN - 1)
                    ReDim ft_Setten_tmp_mm(SettenN - 1)

                    For kbk = 0 To SettenN - 1
                        ' The leading field goes into Sn. Sn is not used as a column index again
                        ' within this section.
                        Input(x, Sn)
                        Input(x, ft_Setten_tmp_x(kbk))
                        Input(x, ft_Setten_tmp_y(kbk))
                        Input(x, ft_Setten_tmp_kh(kbk))
                        Input(x, ft_Setten_tmp_kv(kbk))
                        Input(x, ft_Setten_tmp_kh29(kbk))
                        Input(x, ft_Setten_tmp_kv29(kbk))
                        Input(x, ft_Setten_tmp_kj(kbk))
                        Input(x, j)
                        Input(x, k)
                        Input(x, L)
                        Input(x, ft_Setten_tmp_hh(kbk))
                        Input(x, ft_Setten_tmp_vv(kbk))
                        Input(x, ft_Setten_tmp_mm(kbk))
                    Next
                    cgl_FlamePara.FSettenN = SettenN
                    For kbk = 0 To cgl_FlamePara.FSettenN - 1
                        cgl_FlamePara.FSetten(kbk).x = ft_Setten_tmp_x(kbk)
                        cgl_FlamePara.FSetten(kbk).y = ft_Setten_tmp_y(kbk)
                        cgl_FlamePara.FSetten(kbk).kh = ft_Setten_tmp_kh(kbk)
                        cgl_FlamePara.FSetten(kbk).kv = ft_Setten_tmp_kv(kbk)
                        cgl_FlamePara.FSetten(kbk).kh29 = ft_Setten_tmp_kh29(kbk)
                        cgl_FlamePara.FSetten(kbk).kv29 = ft_Setten_tmp_kv29(kbk)
                        cgl_FlamePara.FSetten(kbk).kj = ft_Setten_tmp_kj(kbk)
                        cgl_FlamePara.FSetten(kbk).hh = ft_Setten_tmp_hh(kbk)
                        cgl_FlamePara.FSetten(kbk).vv = ft_Setten_tmp_vv(kbk)
                        cgl_FlamePara.FSetten(kbk).mm = ft_Setten_tmp_mm(kbk)
                    Next

                    ' Each member row has nine fields. Only i, j, E, A and I_ are kept.
                    Input(x, BuzaiN)
                    Input(x, Buf)
                    LineBuf = LineInput(x)
                    Dim ft_Buzai_tmp_i() As Integer
                    Dim ft_Buzai_tmp_j() As Integer
                    Dim ft_Buzai_tmp_E() As Double
                    Dim ft_Buzai_tmp_A() As Double
                    Dim ft_Buzai_tmp_I_() As Double

                    ReDim ft_Buzai_tmp_i(BuzaiN - 1)
                    ReDim ft_Buzai_tmp_j(BuzaiN - 1)
                    ReDim ft_Buzai_tmp_E(BuzaiN - 1)
                    ReDim ft_Buzai_tmp_A(BuzaiN - 1)
                    ReDim ft_Buzai_tmp_I_(BuzaiN - 1)


                    For kbk = 0 To BuzaiN - 1
                        Input(x, ft_Buzai_tmp_i(kbk))
                        Input(x, ft_Buzai_tmp_j(kbk))
                        Input(x, i)
                        Input(x, j)
                        Input(x, ft_Buzai_tmp_E(kbk))

                        Input(x, ft_Buzai_tmp_A(kbk))
                        Input(x, ft_Buzai_tmp_I_(kbk))
                        Input(x, k)
                        Input(x, L)
                    Next
                    cgl_FlamePara.FBuzaiN = BuzaiN
                    For kbk = 0 To cgl_FlamePara.FBuzaiN - 1
                        cgl_FlamePara.FBuzai(kbk).i = ft_Buzai_tmp_i(kbk)
                        cgl_FlamePara.FBuzai(kbk).j = ft_Buzai_tmp_j(kbk)
                        cgl_FlamePara.FBuzai(kbk).E = ft_Buzai_tmp_E(kbk)
                        cgl_FlamePara.FBuzai(kbk).A = ft_Buzai_tmp_A(kbk)
                        cgl_FlamePara.FBuzai(kbk).I_ = ft_Buzai_tmp_I_(kbk)
                    Next


                    ' The case's frame model is reset and replaced as a whole from cgl_FlamePara.
                    Flame_Nor(KNo).ini()
                    Flame_Nor(KNo).Copy(cgl_FlamePara)
                ' The five constants go to Kento(KNo) directly, with no per-column data involved.
                Case "##上部工の諸定数##"
                    LineBuf = LineInput(x)
                    Input(x, j)
                    Input(x, k)
                    Input(x, L)
                    Input(x, m)
                    Input(x, n)

                    Kento(KNo).JHaba = j
                    Kento(KNo).JAtu = k
                    Kento(KNo).JA = L
                    Kento(KNo).JI = m
                    Kento(KNo).JE = n
                ' Unlike the other column sections, the target entry fno comes from the first
                ' field of each row. A row can therefore update entry 0 or entry 1.
                Case "##仮想固定点法##"
                    LineBuf = LineInput(x)
                    Dim fno As Integer
                    For Sn = 0 To Kui.RetuN - 1
                        Input(x, Kaisu)
                        Input(x, i)
                        Input(x, j)
                        Input(x, k)
                        Input(x, L)
                        Input(x, m)
                        fno = Kaisu
                        cej_KuiDanmen_tmp.ini(KuiDanmenCal(KNo, Sn, fno).SouN)
                        cej_KuiDanmen_tmp.Copy(KuiDanmenCal(KNo, Sn, fno))
                        cej_KuiDanmen_tmp.仮想固定点Hi = i
                        cej_KuiDanmen_tmp.仮想固定点Beta = j
                        cej_KuiDanmen_tmp.仮想固定点Beta1 = k
                        cej_KuiDanmen_tmp.仮想固定点L = L
                        cej_KuiDanmen_tmp.仮想固定点DL = m
                        KuiDanmenCal(KNo, Sn, fno).Copy(cej_KuiDanmen_tmp)
                    Next

                ' Nine values per column are stored in read order from i to q into the fields
                ' below, ending with Kvforフレーム.
                Case "##杭先端鉛直方向バネ定数##"
                    LineBuf = LineInput(x)            '杭先端鉛直方向バネ定数
                    Dim fno As Integer
                    For Sn = 0 To Kui.RetuN - 1
                        Input(x, i)                      '抵抗軸力
                        Input(x, j)                      '杭先端変位
                        Input(x, k)                      'Kv
                        Input(x, L)                      '抵抗軸力
                        Input(x, m)                      '杭先端変位
                        Input(x, n)                      'Kv
                        Input(x, o)                      '抵抗軸力
                        Input(x, p)                      '杭先端変位
                        Input(x, q)                      'Kv

                        fno = 1
                        cej_KuiDanmen_tmp.ini(KuiDanmenCal(KNo, Sn, fno).SouN)
                        cej_KuiDanmen_tmp.Copy(KuiDanmenCal(KNo, Sn, fno))
                        cej_KuiDanmen_tmp.Alfa29 = i
                        cej_KuiDanmen_tmp.N29 = j
                        cej_KuiDanmen_tmp.E029 = k
                        cej_KuiDanmen_tmp.B29 = L
                        cej_KuiDanmen_tmp.skv29 = m
                        cej_KuiDanmen_tmp.a029 = n
                        cej_KuiDanmen_tmp.a129 = o
                        cej_KuiDanmen_tmp.Ap29 = p
                        cej_KuiDanmen_tmp.Kvforフレーム = q
                        KuiDanmenCal(KNo, Sn, fno).Copy(cej_KuiDanmen_tmp)
                    Next

            End Select
        Loop
        Catch
            ' The file is closed before the exception is rethrown. Divergence messages gathered so
            ' far are dropped without being shown.
            FileClose(x)
            Throw
        End Try

        FileClose(x)

        ' Divergence does not stop reading. All values are stored first, and the combined message
        ' then turns the result into -1.
        If msg <> "" Then
            MsgBox(msg + vbNewLine + "計算を中止します" + vbNewLine _
               + "土層条件を確認してください！", MsgBoxStyle.Critical, "計算時エラー[Read_PilResult]")
            Rvalue = -1
        Else
            Rvalue = 0
        End If
        Return Rvalue
    End Function

End Module
