' Writes seismic-coefficient results as report lines and reads a pile analysis result file back
' into shared state. Each printed block opens with a "$0" line naming a .PFM form, followed by
' two-digit keyed lines that carry its values, or dashes where a value does not apply.
' Read_PilResultfor設計震度 fills KuiDanmenSnd, KuiDanmenFAf, Flame_Snd and the SindoSansyutu arrays
' from a sectioned text file. The layer spring and a-parameter tables printed here read
' KuiDanmenSnd values that the reader stores. Both the reader and the superstructure routine turn
' a case number into a direction index with Mod 2.
Imports System.IO

Module Mdl設計震度
    ''' <summary>
    ''' Prints the superstructure displacement block for direction KntHou. The H and V displacements
    ''' are multiplied by 100 and printed to seven decimals, while the rotation is printed unscaled
    ''' to nine decimals.
    ''' </summary>
    Public Sub prn上部工変位(ByVal FNo As Integer, ByVal KntHou As Integer, ByVal SelHou As Integer)

        PrintLine(FNo, "$0  k上部工変位.PFM")
        PrintLine(FNo, "00  " & Format(SindoSansyutu.jsnH(KntHou), "0.000"))
        PrintLine(FNo, "01  " & Format(SindoSansyutu.jsnV(KntHou), "0.000"))
        PrintLine(FNo, "02  " & Format(SindoSansyutu.jsnM(KntHou), "0.000"))
        PrintLine(FNo, "03  " & Format(SindoSansyutu.DrtH(KntHou) * 100, "0.0000000"))
        PrintLine(FNo, "04  " & Format(SindoSansyutu.DrtV(KntHou) * 100, "0.0000000"))
        PrintLine(FNo, "05  " & Format(SindoSansyutu.DrtR(KntHou), "0.000000000"))
        PrintLine(FNo, "10  " & Format(SindoSansyutu.mdKr(KntHou), "0.000"))
        ' Only the direction chosen by SelHou gets this note. For example, SelHou = 3 gives 3 Mod
        ' 2 = 1, so only KntHou = 1 carries it.
        If KntHou = SelHou Mod 2 Then
            PrintLine(FNo, "20  ※この値を固有周期の算定に用いる")
        End If

    End Sub
    ''' <summary>
    ''' Prints the embankment spring data and, when needed, the bottom and side soil table. It
    ''' returns 0 on every path; with no declared type, the result is an Object.
    ''' </summary>
    Public Function Prn堤体部バネ諸元(ByVal FNo As Integer)
        Dim strKHV As String
        Dim strKh() As String

        PrintLine(FNo, "$R  11")
        PrintLine(FNo, "$0  L1.pfm")
        PrintLine(FNo, "$0  L1.pfm")
        PrintLine(FNo, "00  堤体部のバネ諸元")
        PrintLine(FNo, "$0  SND_堤バネ.PFM")
        If Jo.KisoPtn = 0 Then
            If SindoSansyutu.DoujiSw = 0 Then
                PrintLine(FNo, "00  " & Format(SindoSansyutu.Ramuda24, "0.000"))
            Else
                PrintLine(FNo, "00  0.300")
            End If
        Else
            PrintLine(FNo, "00  ----")
        End If
        If Jo.KisoPtn = 0 Then
            PrintLine(FNo, "01  " & Format(SindoSansyutu.DD, "0.000"))
        Else
            PrintLine(FNo, "01  ----")
        End If
        PrintLine(FNo, "02  " & Format(SindoSansyutu.BB, "0.000"))
        PrintLine(FNo, "03  " & Format(SindoSansyutu.nn, "0.000"))
        ' LL is shown only when SBaneSw is 1; otherwise the field is dashed.
        If SindoSansyutu.SBaneSw = 1 Then
            PrintLine(FNo, "04  " & Format(SindoSansyutu.LL, "0.000"))
        Else
            PrintLine(FNo, "04  ----")
        End If

        ' The soil table is left out only when KisoPtn is nonzero and SBaneSw = 0. A nonzero
        ' KisoPtn with SBaneSw = 1 still prints it.
        If Jo.KisoPtn <> 0 And SindoSansyutu.SBaneSw = 0 Then GoTo sLabel
        strKHV = frmShindo.KHV
        ' Slots 1 to 7 hold the method labels picked by KhSw values, and slot 0 is never assigned,
        ' so KhSw works as a 1-based selector.
        ReDim strKh(7)
        strKh(1) = strKHV & "直接入力"
        strKh(2) = strKHV & "=1500N"
        strKh(3) = "横山の図"
        strKh(4) = "N値→" & strKHV & "(道示)"
        strKh(5) = "E$S0$Z→" & strKHV & "(道示)"
        strKh(6) = "q$Su$Z→N値→" & strKHV
        strKh(7) = strKHV & "=3910N$U0.733$Z"
        PrintLine(FNo, "$0  L1.pfm")
        PrintLine(FNo, "$0  L1.pfm")
        If SindoSansyutu.SBaneSw = 0 Then
            PrintLine(FNo, "00  土質諸元(底面)")
        Else
            PrintLine(FNo, "00  土質諸元(底面/側面)")
        End If

        PrintLine(FNo, "$0  SND_TDanH.PFM")
        PrintLine(FNo, "01  " & strKHV)
        ' A "$H" line with the header form name is written here, and a bare "$H" line follows the
        ' loop, so the body rows sit between them.
        PrintLine(FNo, "$H  SND_TDanH.PFM")

        Dim strTmp(1) As String
        strTmp(0) = "底面(Kv)"
        strTmp(1) = "側面(Kh)"
        Dim i As Integer
        ' Index 0 is the bottom (Kv) row and index 1 the side (Kh) row. The side row is skipped
        ' when SBaneSw = 0.
        For i = 0 To 1
            If i = 1 And SindoSansyutu.SBaneSw = 0 Then GoTo LP1
            PrintLine(FNo, "$0  SND_TDanB.PFM")
            PrintLine(FNo, "00  " & strTmp(i))
            PrintLine(FNo, "01  " & strKh(SindoSansyutu.KhSw(i)))
            ' Each value field is filled only for the method that uses it: the N value for KhSw 4,
            ' the direct Kh for 1 and E0 for 5. Methods 2, 3, 6 and 7 print dashes in all three
            ' fields.
            If SindoSansyutu.KhSw(i) = 4 Then
                PrintLine(FNo, "02  " & Format(SindoSansyutu.NValue(i), "0.0"))
            Else
                PrintLine(FNo, "02  ----")
            End If
            If SindoSansyutu.KhSw(i) = 1 Then
                PrintLine(FNo, "03  " & Format(SindoSansyutu.KhValue(i), "0.0"))
            Else
                PrintLine(FNo, "03  ----")
            End If
            If SindoSansyutu.KhSw(i) = 5 Then
                PrintLine(FNo, "04  " & Format(SindoSansyutu.E0Value(i), "0.0"))
            Else
                PrintLine(FNo, "04  ----")
            End If
LP1:
        Next i

        PrintLine(FNo, "$H  ")
sLabel:

        Prn堤体部バネ諸元 = 0
    End Function
    ''' <summary>
    ''' For each pile row in direction Hou, prints the per-layer subgrade reaction spring table and,
    ''' for inclined piles, a correction note. When Kui.AtypeCal = 1 it then prints the axial spring
    ''' coefficient a table. It returns 0.
    ''' </summary>
    Public Function Prn各層地盤反力バネ係数for設計震度(ByVal FNumPdt As Integer, ByVal Hou As Integer)
        ' This is fixed at 1, so every row heading uses the "地震時" label.
        Dim SyaAtuHenkei As Integer = 1

        Dim strBaneTani() As String = {"常時", "地震時", "異常時"}

        Dim strKh(7) As String
        strKh(1) = "Kh直接入力"
        strKh(2) = "Kh=1500N"
        strKh(3) = "横山の図"
        strKh(4) = "N値→Kh(道示)"
        strKh(5) = "E$S0$Z→Kh(道示)"
        strKh(6) = "q$Su$Z→N値→Kh"
        strKh(7) = "Kh=3910N$U0.733$Z"
        Dim i As Integer, j As Integer
        Dim wDannmen As Kyo構造体.KuiDanmenPara
        Dim wBaneTani As Integer

        ' Only the first row gets the two L1 lines and the section title, marked by wBaneTani = 1.
        For i = 0 To Kui.RetuN - 1
            If i = 0 Then
                wBaneTani = 1
            Else
                wBaneTani = 0
            End If

            ' The working copy is sized with the stored layer count before the row's data is
            ' copied in, and only that copy is read below.
            wDannmen.ini(KuiDanmenSnd(Hou, i).SouN)
            wDannmen.Copy(KuiDanmenSnd(Hou, i))

            ' The "$R" count is summed before it is joined to the text, because + binds tighter
            ' than &. A first, inclined row with 5 layers gives 1*2 + 2 + 1 + 5 = 10; a later
            ' vertical row with 5 layers gives 0 + 2 + 5 = 7.
            If Math.Abs(Kui.fnlKeisyakaku(i)) > 0.0001 Then
                PrintLine(FNumPdt, "$R  " & wBaneTani * 2 + 2 + 1 + wDannmen.SouN)
            Else
                PrintLine(FNumPdt, "$R  " & wBaneTani * 2 + 2 + wDannmen.SouN)
            End If
            If wBaneTani = 1 Then
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "00  各層での地盤反力バネ係数(腐食後)")
            End If

            ' The row title and its two captions are written twice: once as the opening block and
            ' once under "$H" with the same form name.
            PrintLine(FNumPdt, "$0  SND_DanH.PFM")
            PrintLine(FNumPdt, "00  " & i + 1 & "列目 " & strBaneTani(SyaAtuHenkei))
            PrintLine(FNumPdt, "10  特性値β")
            PrintLine(FNumPdt, "20  ")
            PrintLine(FNumPdt, "$H  SND_DanH.PFM")
            PrintLine(FNumPdt, "00  " & i + 1 & "列目 " & strBaneTani(SyaAtuHenkei))
            PrintLine(FNumPdt, "10  特性値β")
            PrintLine(FNumPdt, "20  ")

            For j = 0 To wDannmen.SouN - 1

                ' A layer whose characteristic Kh is below 0.001 gets no row.
                If wDannmen.Khk(j) < 0.001 Then GoTo LP1

                PrintLine(FNumPdt, "$0  SND_DanB.PFM")
                ' The section format pads to width 8 and forces a sign. So 1.5 becomes "  +1.500",
                ' -2 becomes "  -2.000" and zero becomes "   0.000".
                PrintLine(FNumPdt, "00  " & j + 1 & "層(" & String.Format("{0,8:+0.000;-0.000;0.000}", wDannmen.Lv上限(j)) & "～" & String.Format("{0,8:+0.000;-0.000;0.000}", wDannmen.Lv下限(j)) & ")")
                PrintLine(FNumPdt, "01  " & strKh(wDannmen.KhSw(j)))
                ' nnS gets three decimals only for method 6 when nn is below 0.01; every other
                ' case shows one decimal.
                If wDannmen.KhSw(j) = 6 And wDannmen.nn(j) < 0.01 Then
                    PrintLine(FNumPdt, "02  " & Format(wDannmen.nnS(j), "0.000"))
                Else
                    PrintLine(FNumPdt, "02  " & Format(wDannmen.nnS(j), "0.0"))
                End If
                If wDannmen.KhSw(j) = 5 Then
                    PrintLine(FNumPdt, "03  " & Format(wDannmen.ee(j), "0.0"))
                Else
                    PrintLine(FNumPdt, "03  ---")
                End If
                PrintLine(FNumPdt, "04  " & Format(wDannmen.Khk(j), "0.0"))
                ' bed holds the design β that Read_PilResultfor設計震度 stores, printed to eight
                ' decimals.
                PrintLine(FNumPdt, "05  " & Format(wDannmen.bed(j), "0.00000000"))
LP1:
            Next j
            PrintLine(FNumPdt, "$H  ")

            ' The correction note is printed only for a pile whose angle exceeds 0.0001 in
            ' magnitude.
            If Math.Abs(Kui.fnlKeisyakaku(i)) > 0.0001 Then
                Dim strKeisyaHosei(5) As String
                strKeisyaHosei(0) = "Kh' = Kh(-0.051θ + 0.71)"
                strKeisyaHosei(1) = "Kh' = Kh(-0.039θ + 0.95)"
                strKeisyaHosei(2) = "Kh' = Kh(-0.034θ + 1.00)"
                strKeisyaHosei(3) = "Kh' = Kh(-0.026θ + 1.00)"
                strKeisyaHosei(4) = "Kh' = Kh(-0.024θ + 0.98)"
                strKeisyaHosei(5) = "Kh' = Kh(-0.017θ + 0.84)"
                Dim Keisyaku As Double
                ' For Hou = 0 the angle's sign is flipped before binning, so the same pile can
                ' fall into different bins in the two directions.
                If Hou = 0 Then
                    Keisyaku = -Kui.fnlKeisyakaku(i)
                Else
                    Keisyaku = Kui.fnlKeisyakaku(i)
                End If
                Dim imin As Integer
                ' The bins are 10 degrees wide from -20 up to 30, each closed at its upper end.
                ' For example, fnlKeisyakaku = 15 with Hou = 0 gives θ = -15, which is above -20
                ' and at most -10, so formula 1 is used.
                If Keisyaku <= -20 Then
                    imin = 0
                ElseIf Keisyaku <= -10 Then
                    imin = 1
                ElseIf Keisyaku <= 0 Then
                    imin = 2
                ElseIf Keisyaku <= 10 Then
                    imin = 3
                ElseIf Keisyaku <= 20 Then
                    imin = 4
                ElseIf Keisyaku <= 30 Then
                    imin = 5
                End If

                PrintLine(FNumPdt, "$0  L1.pfm")
                ' The "°" in the format string is a literal, so θ prints as, for example,
                ' "-15.000°".
                PrintLine(FNumPdt, "00  杭の傾斜によるKhの補正  " & "θ = " & Format(Keisyaku, "0.000°") & " " & strKeisyaHosei(imin))
            End If

        Next i

        'ΔE=aEよりa = 0.010(L/D) + 0.36
        'ΔE:杭の軸方向の変位
        '   aE:杭と地盤の間に生ずる摩擦力
        '   E:杭の軸方向断面耐力(汎用)
        'L:杭の長さ(m)
        'D:杭径(m)

        If Kui.AtypeCal = 1 Then
            ' Here too the sum is computed before it is joined to the text. With RetuN = 3 the
            ' count is 4 + 3 + 1 = 8.
            PrintLine(FNumPdt, "$R  " & 4 + Kui.RetuN + 1)
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "00   軸方向バネ定数の係数a")
            PrintLine(FNumPdt, "$0  L1.pfm")
            ' Siji_DasetuPtn values 0 to 4 each print a construction-method line with its a
            ' formula; any other value prints no method line.
            If Kui.Siji_DasetuPtn = 0 Then
                PrintLine(FNumPdt, "00    打設工法－打込み工法(打撃工法) a = 0.014(L/D) + 0.72")
            ElseIf Kui.Siji_DasetuPtn = 1 Then
                PrintLine(FNumPdt, "00    打設工法－打込み工法(バイブロハンマ) a = 0.017(L/D) - 0.014")
            ElseIf Kui.Siji_DasetuPtn = 2 Then
                PrintLine(FNumPdt, "00    打設工法－中堀工法 a = 0.010(L/D) + 0.36")
            ElseIf Kui.Siji_DasetuPtn = 3 Then
                PrintLine(FNumPdt, "00    打設工法－埋込杭 a = 0.010(L/D) + 0.36")
            ElseIf Kui.Siji_DasetuPtn = 4 Then
                PrintLine(FNumPdt, "00    打設工法－ジャイロプレス工法 a = 0.010(L/D) + 0.36")
            End If

            PrintLine(FNumPdt, "$0  KparaAH.PFM")
            ' paraDD, paraLL, paraLD and paraAA are printed in that order from KuiDanmenSnd. The
            ' "##aパラメータ##" section of the reader stores them, reading the file in the order LD,
            ' LL, DD, AA.
            For i = 0 To Kui.RetuN - 1
                PrintLine(FNumPdt, "$0  KparaAB.PFM")
                PrintLine(FNumPdt, "00  " & i + 1 & "列目")
                PrintLine(FNumPdt, "01  " & Format(KuiDanmenSnd(Hou, i).paraDD, "0.00000"))
                PrintLine(FNumPdt, "02  " & Format(KuiDanmenSnd(Hou, i).paraLL, "0.00000"))
                PrintLine(FNumPdt, "03  " & Format(KuiDanmenSnd(Hou, i).paraLD, "0.00000"))
                PrintLine(FNumPdt, "04  " & Format(KuiDanmenSnd(Hou, i).paraAA, "0.00000"))
            Next i
        End If

        Prn各層地盤反力バネ係数for設計震度 = 0
    End Function

    ''' <summary>
    ''' Reads the pile result file for case KysCntNo. It returns -1 if the file does not exist and 0
    ''' after reading. Section data goes under direction KysCntNo Mod 2, while the natural-period
    ''' values go into SindoSansyutu under the full KysCntNo.
    ''' </summary>
    Public Function Read_PilResultfor設計震度(ByVal KysCntNo As Integer, ByVal DataFileName As String) As Integer

        Dim KntHou As Integer = KysCntNo Mod 2

        Dim strMsg As String = ""
        Dim strKouho() As String = {"[１列目]", "[２列目]", "[３列目]"}
        Dim strKentou() As String = {"[検討方向:海→]", "[検討方向:←陸]"}
        Dim strKouho2() As String = {"[腐食前]", "[腐食後]"}
        Dim strSyu() As String = {"[特性値]", "[設計用値]"}

        Dim inp As String
        Dim i, j, k, ii As Integer
        Dim Lv上限, Lv下限, 特性値Kh, 特性値β, D算Kh, D算β, dummy As Double
        Dim dValue As Double
        Dim AveKh0, AveKh1, AveD, AveI As Double
        Dim paraLD, paraLL, paraDD, paraAA As Double

        ' The drive and directory are changed to Kyo_PATH first, so a relative DataFileName is
        ' found there.
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)

        If Not File.Exists(DataFileName) Then
            MsgBox(DataFileName + "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If


        inp = ""
        Dim LunCount As Integer
        ' Finally closes the file even when parsing throws. There is no Catch, so such an
        ' exception reaches the caller and the collected divergence messages are not shown.
        Dim FNoR As Integer = FreeFile()
        FileOpen(FNoR, DataFileName, OpenMode.Input)
        Try
        ' FCnt never changes here, so every KuiDanmenFAf write lands in slot 1.
        Dim FCnt As Integer = 1
        ' Lines are scanned until a section marker appears, and any other line is skipped.
        ' Sections may come in any order; each is parsed where its marker is met, and scanning
        ' then resumes.
        While EOF(FNoR) <> True
            inp = LineInput(FNoR)
            If inp = "##地盤反力と特性値##" Then GoTo label3
            If inp = "##aパラメータ##" Then GoTo lavel2
            If inp = "##フレームモデル##" Then GoTo label5
            If inp = "##固有周期##" Then GoTo label6
            Continue While
label3:
            ' The row count is read, then the next field is read into inp and not used.
            Input(FNoR, LunCount) : Input(FNoR, inp)
            ' The For bound is evaluated once, so reusing LunCount for the layer counts inside the
            ' loop does not change how many rows are read.
            For i = 0 To LunCount - 1
                Input(FNoR, LunCount) : Input(FNoR, inp)
                ' A layer count that differs from the stored one only raises a message. Reading
                ' goes on with the file's count, and layers beyond the stored SouN are not stored.
                If LunCount <> KuiDanmenSnd(KntHou, i).SouN Then MsgBox("PilResultのSouNが異なります！ Read_PilResult()")
                Dim SouN As Integer = LunCount
                inp = LineInput(FNoR)
                For j = 0 To SouN - 1
                    ' All 14 fields of a layer record are read even when the layer will not be
                    ' stored. This keeps the file position aligned for the next record.
                    Input(FNoR, LunCount) : Input(FNoR, Lv上限) : Input(FNoR, Lv下限)
                    Input(FNoR, dummy) : Input(FNoR, 特性値Kh)
                    Input(FNoR, dummy) : Input(FNoR, 特性値β)
                    Input(FNoR, dummy) : Input(FNoR, D算Kh)
                    Input(FNoR, dummy) : Input(FNoR, D算β)
                    Input(FNoR, dummy) : Input(FNoR, dummy) : Input(FNoR, dummy)
                    If j >= KuiDanmenSnd(KntHou, i).SouN Then Continue For

                    KuiDanmenSnd(KntHou, i).Lv上限(j) = Lv上限
                    KuiDanmenSnd(KntHou, i).Lv下限(j) = Lv下限
                    KuiDanmenSnd(KntHou, i).Khk(j) = 特性値Kh
                    KuiDanmenSnd(KntHou, i).bek(j) = 特性値β
                    KuiDanmenSnd(KntHou, i).Khd(j) = D算Kh
                    KuiDanmenSnd(KntHou, i).bed(j) = D算β
                    KuiDanmenFAf(i, FCnt).Lv上限(j) = Lv上限
                    KuiDanmenFAf(i, FCnt).Lv下限(j) = Lv下限
                    KuiDanmenFAf(i, FCnt).Khk(j) = 特性値Kh
                    KuiDanmenFAf(i, FCnt).bek(j) = 特性値β
                    KuiDanmenFAf(i, FCnt).Khd(j) = D算Kh
                    KuiDanmenFAf(i, FCnt).bed(j) = D算β
                Next
                inp = LineInput(FNoR)
                ' j selects the characteristic or design value and k selects before or after
                ' corrosion, matching the message labels. Only the after-corrosion value (k = 1)
                ' is stored.
                For j = 0 To 1 : For k = 0 To 1
                        Input(FNoR, dValue)
                        ' A value below -999.99 marks a divergent mean β. The message is collected
                        ' and shown once, after the file is closed.
                        If dValue < -999.99 Then
                            strMsg = strMsg & strKentou(KntHou) & strKouho(i) & strKouho2(k) & strSyu(j) & "1/βでの平均βが発散しました！" & vbNewLine
                        End If
                        If k = 1 Then
                            KuiDanmenSnd(KntHou, i).Beta(j).AveBeta = dValue
                            KuiDanmenFAf(i, FCnt).Beta(j).AveBeta = dValue
                        End If
                    Next
                Next
                inp = LineInput(FNoR)
                For j = 0 To 1 : For k = 0 To 1
                        Input(FNoR, dValue)
                        If k = 1 Then
                            KuiDanmenSnd(KntHou, i).Beta(j).Beta1 = dValue
                            KuiDanmenFAf(i, FCnt).Beta(j).Beta1 = dValue
                        End If
                    Next
                Next
                inp = LineInput(FNoR)
                ' Two records are read. KuiDanmenSnd is overwritten by each, so the second record
                ' is what remains there, and KuiDanmenFAf is written from that second record only.
                For j = 0 To 1
                    Input(FNoR, AveKh0) : Input(FNoR, AveKh1) : Input(FNoR, AveD)
                    Input(FNoR, AveI)
                    KuiDanmenSnd(KntHou, i).Beta(0).AveKh = AveKh0
                    KuiDanmenSnd(KntHou, i).Beta(1).AveKh = AveKh1
                    For k = 0 To 1
                        KuiDanmenSnd(KntHou, i).Beta(k).AveD = AveD
                        KuiDanmenSnd(KntHou, i).Beta(k).AveI = AveI
                    Next

                    If j = 1 Then
                        KuiDanmenFAf(i, FCnt).Beta(0).AveKh = AveKh0
                        KuiDanmenFAf(i, FCnt).Beta(1).AveKh = AveKh1
                        For k = 0 To 1
                            KuiDanmenFAf(i, FCnt).Beta(k).AveD = AveD
                            KuiDanmenFAf(i, FCnt).Beta(k).AveI = AveI
                        Next
                    End If
                Next
            Next
            Continue While
lavel2:
            ' The line after the marker is skipped. Then four values per pile row are read in the
            ' order paraLD, paraLL, paraDD, paraAA.
            inp = LineInput(FNoR)
            For ii = 0 To Kui.RetuN - 1
                ' The row is copied out, its four a parameters are replaced and it is copied back,
                ' so its other fields keep their stored values.
                Dim KuiDanmen As Kyo構造体.KuiDanmenPara
                KuiDanmen.ini(KuiDanmenSnd(KntHou, ii).SouN)
                KuiDanmen.Copy(KuiDanmenSnd(KntHou, ii))

                Input(FNoR, paraLD) : Input(FNoR, paraLL)
                Input(FNoR, paraDD) : Input(FNoR, paraAA)

                KuiDanmen.paraLD = paraLD
                KuiDanmen.paraLL = paraLL
                KuiDanmen.paraDD = paraDD
                KuiDanmen.paraAA = paraAA

                KuiDanmenSnd(KntHou, ii).Copy(KuiDanmen)
            Next
            Continue While
label5:
            Dim NFrame As Kyo構造体.FlamePara
            NFrame.ini()

            Dim FSettenN As Integer

            ' The node count is followed by one field read into inp, and the next line is skipped
            ' before the node records begin.
            Input(FNoR, FSettenN) : Input(FNoR, inp)
            inp = LineInput(FNoR)

            ' The arrays are sized by the file's count. A count of 0 gives empty arrays, and no
            ' records are read.
            Dim X() As Double = New Double(FSettenN - 1) {}
            Dim y() As Double = New Double(FSettenN - 1) {}
            Dim kH() As Double = New Double(FSettenN - 1) {}
            Dim kV() As Double = New Double(FSettenN - 1) {}
            Dim kH0_5() As Double = New Double(FSettenN - 1) {}
            Dim kV0_5() As Double = New Double(FSettenN - 1) {}
            Dim kJ() As Integer = New Integer(FSettenN - 1) {}
            Dim hh() As Double = New Double(FSettenN - 1) {}
            Dim vv() As Double = New Double(FSettenN - 1) {}
            Dim mm() As Double = New Double(FSettenN - 1) {}

            ' Each node record has 14 fields; the three fields between kJ and hh, vv, mm are
            ' discarded.
            For j = 0 To FSettenN - 1
                Input(FNoR, LunCount)
                Input(FNoR, X(j)) : Input(FNoR, y(j))
                Input(FNoR, kH(j)) : Input(FNoR, kV(j))
                Input(FNoR, kH0_5(j)) : Input(FNoR, kV0_5(j))
                Input(FNoR, kJ(j))
                Input(FNoR, dummy) : Input(FNoR, dummy) : Input(FNoR, dummy)
                Input(FNoR, hh(j)) : Input(FNoR, vv(j)) : Input(FNoR, mm(j))
            Next
            NFrame.FSettenN = FSettenN
            For j = 0 To NFrame.FSettenN - 1
                NFrame.FSetten(j).x = X(j)
                NFrame.FSetten(j).y = y(j)
                NFrame.FSetten(j).kh = kH(j)
                NFrame.FSetten(j).kv = kV(j)
                ' The file's kH0_5 and kV0_5 columns are stored in kh29 and kv29.
                NFrame.FSetten(j).kh29 = kH0_5(j)
                NFrame.FSetten(j).kv29 = kV0_5(j)
                NFrame.FSetten(j).kj = kJ(j)
                NFrame.FSetten(j).hh = hh(j)
                NFrame.FSetten(j).vv = vv(j)
                NFrame.FSetten(j).mm = mm(j)
            Next
            Input(FNoR, LunCount) : Input(FNoR, inp)
            inp = LineInput(FNoR)
            Dim iNo() As Integer = New Integer(LunCount - 1) {}
            Dim jNo() As Integer = New Integer(LunCount - 1) {}
            Dim E() As Double = New Double(LunCount - 1) {}
            Dim a() As Double = New Double(LunCount - 1) {}
            Dim Ix() As Double = New Double(LunCount - 1) {}

            For k = 0 To LunCount - 1
                Input(FNoR, iNo(k))
                Input(FNoR, jNo(k))
                Input(FNoR, dummy) : Input(FNoR, dummy)
                Input(FNoR, E(k))
                Input(FNoR, a(k))
                Input(FNoR, Ix(k))
                Input(FNoR, dummy) : Input(FNoR, dummy)
            Next
            NFrame.FBuzaiN = LunCount
            For k = 0 To NFrame.FBuzaiN - 1
                NFrame.FBuzai(k).i = iNo(k)
                NFrame.FBuzai(k).j = jNo(k)
                NFrame.FBuzai(k).E = E(k)
                NFrame.FBuzai(k).A = a(k)
                NFrame.FBuzai(k).I_ = Ix(k)
            Next
            ' The direction's frame is reset with ini() and then takes the newly built frame.
            Flame_Snd(KntHou).ini()
            Flame_Snd(KntHou).Copy(NFrame)
            Continue While
label6:
            ' A header line comes before each of three groups: the period with the H, V and M
            ' values, then the displacements, then mdKr. All are stored under the full case number
            ' KysCntNo.
            inp = LineInput(FNoR)
            Dim FSindoTs, FSindoHn, FSindoVn, FSindoMn As Double
            Input(FNoR, FSindoTs) : Input(FNoR, FSindoHn)
            Input(FNoR, FSindoVn) : Input(FNoR, FSindoMn)
            ' These are the values prn上部工変位 prints, indexing them with its KntHou argument.
            SindoSansyutu.mdTs(KysCntNo) = FSindoTs
            SindoSansyutu.jsnH(KysCntNo) = FSindoHn
            SindoSansyutu.jsnV(KysCntNo) = FSindoVn
            SindoSansyutu.jsnM(KysCntNo) = FSindoMn
            inp = LineInput(FNoR)
            Dim DspH, DspV, DspR As Double
            Input(FNoR, DspH) : Input(FNoR, DspV) : Input(FNoR, DspR)
            SindoSansyutu.DrtH(KysCntNo) = DspH
            SindoSansyutu.DrtV(KysCntNo) = DspV
            SindoSansyutu.DrtR(KysCntNo) = DspR

            inp = LineInput(FNoR)
            Dim mdKrn As Double
            Input(FNoR, mdKrn)
            SindoSansyutu.mdKr(KysCntNo) = mdKrn

        End While

        Finally
            FileClose(FNoR)
        End Try
        ' All divergence messages gathered from the file are shown together in one dialog.
        If strMsg <> "" Then MsgBox(strMsg, MsgBoxStyle.Exclamation)

        Return 0
    End Function
End Module
