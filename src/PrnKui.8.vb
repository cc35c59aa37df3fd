' Writes layout-definition (.pfm) files for the pile tables and the text file IFu.pdt for the
' negative skin friction check. Each Make…pfm function overwrites its target with a title line, a
' "Y,X,0,0" position row and a column-width row, then calls File追記_Stream with a template chosen
' from Kyo_PATH. Prn負の周面摩擦Main reads Hensu.Kento, Dositu_Cal and p_ru_uckm_nkbr to pick, for each
' pile column, the first enabled normal-condition case that has maximum skin friction. It stores
' that choice in Hensu.FuKekka, writes the method section of IFu.pdt, and then hands each chosen
' column to Prn負の周面摩擦Sub.
Partial Module PrnKui
    ''' <summary>
    ''' Returns 0 in every case. The row offset depends on the input mode and the pattern. With
    ''' InputSw=0 and KPtn=0, TugiFlg=1 gives 10+6=16; with KPtn≠0 it gives 12+2=14. With InputSw≠0,
    ''' TugiFlg is ignored and the row is 8 or 10.
    ''' </summary>
    Public Function Make杭諸元表pfm(ByVal KPtn As Integer, ByVal TugiFlg As Integer, ByVal RNum As Integer, ByVal PfmName As String)
        Dim YPos As Integer
        If Hensu.KuiSyogen_InputSw = 0 Then
            If KPtn = 0 Then
                YPos = 10 + TugiFlg * 6
            Else
                YPos = 12 + TugiFlg * 2
            End If
        Else
            If KPtn = 0 Then
                YPos = 8
            Else
                YPos = 10
            End If
        End If
        Dim XPos As Integer
        ' The column offset grows with the row count. For example, RNum=3 gives XPos=5.
        XPos = 2 + RNum
        ' Append=False truncates any existing file of this name, so the header rows always come
        ' first. The Using block closes the writer before the file is reopened for appending
        ' below.
        Using wfile As New System.IO.StreamWriter(PfmName, False, FileIOEncoding())
            wfile.WriteLine(System.IO.Path.GetFileName(PfmName) & "  杭の諸元継手ありN列(N=1～5)")
            wfile.WriteLine(YPos & "," & XPos & ",0,0")
            wfile.WriteLine("23,9,10,10,10,10,10")
        End Using
        Sleep(10)
        ' KPtn=0 selects the K template and any other value selects the H template, matching the
        ' branch that chose YPos.
        If KPtn = 0 Then
            File追記_Stream(PfmName, Hensu.Kyo_PATH & "\" & "K諸元表K.PFM")
        Else
            File追記_Stream(PfmName, Hensu.Kyo_PATH & "\" & "K諸元表H.PFM")
        End If
        Sleep(10)
        Make杭諸元表pfm = 0
    End Function
    ''' <summary>
    ''' The row offset is fixed at 10 and the column offset is 1+RNum, so RNum=4 gives "10,5,0,0".
    ''' Returns 0.
    ''' </summary>
    Public Function Make杭頭変位及び作用力表pfm(ByVal RNum As Integer, ByVal PfmName As String)
        Dim YPos, XPos As Integer
        YPos = 10
        XPos = 1 + RNum
        Using wfile As New System.IO.StreamWriter(PfmName, False, FileIOEncoding())
            wfile.WriteLine(System.IO.Path.GetFileName(PfmName) & "  杭頭変位及び作用力(N=1～4)")
            wfile.WriteLine(YPos & "," & XPos & ",0,0")
            wfile.WriteLine("23,12,12,12,12,12")
        End Using
        Sleep(10)
        File追記_Stream(PfmName, Hensu.Kyo_PATH & "\" & "P杭頭項目.PFM")
        Sleep(10)
        Make杭頭変位及び作用力表pfm = 0
    End Function
    ''' <summary>
    ''' HyouPtn selects both the title and the base row. For 0, 1 and 2 the base is 19, 21 and 24;
    ''' any other value uses 17. 結合Flg (0 or 1) is added to it, so HyouPtn=1 with 結合Flg=1 gives
    ''' "22,X,0,0".
    ''' </summary>
    Public Function Make応力の算定表pfm(ByVal HyouPtn As Integer, ByVal 結合Flg As Integer, ByVal RNum As Integer, ByVal PfmName As String)
        Dim YPos As Integer
        Dim XPos As Integer
        XPos = 1 + RNum
        Using wfile As New System.IO.StreamWriter(PfmName, False, FileIOEncoding())
            If HyouPtn = 0 Then
                YPos = 19 + 結合Flg
                wfile.WriteLine(System.IO.Path.GetFileName(PfmName) & "  応力の算定(許容応力度)")
                wfile.WriteLine(YPos & "," & XPos & ",0,0")
                ' The first column is 38 wide for the allowable-stress table and 29 wide for the
                ' other three patterns.
                wfile.WriteLine("38,12,12,12")
            ElseIf HyouPtn = 1 Then
                YPos = 21 + 結合Flg
                wfile.WriteLine(System.IO.Path.GetFileName(PfmName) & "  応力の算定(H19部分係数法通常)")
                wfile.WriteLine(YPos & "," & XPos & ",0,0")
                wfile.WriteLine("29,12,12,12")
            ElseIf HyouPtn = 2 Then
                YPos = 24 + 結合Flg
                wfile.WriteLine(System.IO.Path.GetFileName(PfmName) & "  応力の算定(H19部分係数法γsec有効)")
                wfile.WriteLine(YPos & "," & XPos & ",0,0")
                wfile.WriteLine("29,12,12,12")
            Else
                YPos = 17 + 結合Flg
                wfile.WriteLine(System.IO.Path.GetFileName(PfmName) & "  応力の算定(H30部分係数法)")
                wfile.WriteLine(YPos & "," & XPos & ",0,0")
                wfile.WriteLine("29,12,12,12")
            End If
            ' A three-row block of kind, labels and flags is always written, with $-prefixed codes
            ' as labels.
            wfile.WriteLine("2,3,3,3")
            wfile.WriteLine(" $99,$21,$51,$81")
            wfile.WriteLine("1111,1111,1111,1111")
            ' When 結合Flg=1, a second three-row block is added. This matches the extra row counted
            ' into YPos above.
            If 結合Flg = 1 Then
                wfile.WriteLine("2,3,3,3")
                wfile.WriteLine(" 採用した杭頭条件,$22,$52,$82")
                wfile.WriteLine("1111,1111,1111,1111")
            End If
        End Using
        Sleep(10)
        ' Only HyouPtn 0 to 3 select a template. For any other value the file keeps just the rows
        ' written above.
        If HyouPtn = 0 Then
            File追記_Stream(PfmName, Hensu.Kyo_PATH & "\" & "P応力表0.PFM")
        ElseIf HyouPtn = 1 Then
            File追記_Stream(PfmName, Hensu.Kyo_PATH & "\" & "P応力表1.PFM")
        ElseIf HyouPtn = 2 Then
            File追記_Stream(PfmName, Hensu.Kyo_PATH & "\" & "P応力表1J.PFM")
        ElseIf HyouPtn = 3 Then
            File追記_Stream(PfmName, Hensu.Kyo_PATH & "\" & "P応力表2.PFM")
        End If
        Sleep(10)
        Make応力の算定表pfm = 0
    End Function
    ''' <summary>
    ''' Result: 0 when no case has maximum skin friction, in which case no file is written. It is -1
    ''' when IFu.pdt holds only the "not applicable" note, and 0 after full output. Callers can tell
    ''' the two 0 results apart through FuKekka.MainSw. The six-element column arrays expect
    ''' Kui.RetuN to be at most 6.
    ''' </summary>
    Public Function Prn負の周面摩擦Main() As Integer
        Dim 係数(2) As String '(0)：常時　(1)：地震時　(2):異常時
        係数(0) = "常時"
        係数(1) = "地震時"
        係数(2) = "異常時"
        Dim NKSw(5) As String '杭の名称
        Dim i As Integer
        Dim stringswc As Integer
        Dim RetuSWC(5) As Integer
        Dim iv As Integer
        If (Kui.CalPtn = 3) Or (Kui.CalPtn = 4) Or (Kui.CalPtn = 2) Then
            For iv = 0 To 5
                NKSw(iv) = ""
            Next iv
        Else
            For iv = 0 To 5
                NKSw(iv) = (iv + 1) & "列目"
            Next iv
        End If
        Dim IFUChkSw As Integer 'IFu.pdtが出力されたかどうか
        Dim nf As Integer
        Dim KyoName As String
        Dim Kyotihan As String
        Dim Kyo_1J As String
        Dim ip As Integer
        Dim si As Integer
        IFUChkSw = 0
        stringswc = 0
        For i = 0 To 5
            RetuSWC(i) = -1
        Next i
        ' First pass: the flag is set if any enabled case (index 0–9) with Jou=0 has fsmsw=1 in
        ' any layer of a column whose KuiSyu is not 1.
        For ip = 0 To 9
            If Hensu.Kento(ip).Sw <> 0 Then
                If Kento(ip).Jou = 0 Then
                    For si = 0 To Hensu.Kui.RetuN - 1
                        If Dositu_Cal(si, Kento(ip).Jou).KuiSyu <> 1 Then  '中間杭スキップ
                            For i = 0 To Hensu.Dositu_Cal(si, Kento(ip).Jou).ns - 1
                                If Hensu.Dositu_Cal(si, Kento(ip).Jou).fsmsw(i) = 1 Then '周面摩擦力　maximum
                                    IFUChkSw = 1
                                End If
                            Next i
                        End If
                    Next si
                End If
            End If
        Next ip
        ' When nothing qualifies, enabled cases are marked KNoHnt=2 and the function returns
        ' before IFu.pdt is opened.
        If IFUChkSw = 0 Then
            Hensu.FuKekka.MainSw = IFUChkSw '   出力対象Fu.pdt      MainSw=0:出力対象ないため
            For i = 0 To 9
                If Hensu.Kento(i).Sw <> 0 Then
                    Hensu.FuKekka.KNoHnt(i) = 2
                End If
            Next i
            Prn負の周面摩擦Main = IFUChkSw
            Exit Function
        End If
        ' Second pass, with different filters: columns with simaSw=1 or sw1=1 are excluded, and
        ' KuiSyu is not checked here.
        For i = 0 To 9
            If Hensu.Kento(i).Sw <> 0 Then
                If Hensu.Kento(i).Jou = 0 Then
                    For si = 0 To Hensu.Kui.RetuN - 1
                        If Hensu.p_ru_uckm_nkbr(i, si).simaSw <> 1 Then
                            If Hensu.p_ru_uckm_nkbr(i, si).sw1 <> 1 Then
                                nf = 0
                                ' The loop stops at ns-2, so fsmsw in the last layer does not
                                ' count toward nf.
                                For ip = 0 To Hensu.Dositu_Cal(si, Kento(i).Jou).ns - 2
                                    If Hensu.Dositu_Cal(si, Kento(i).Jou).fsmsw(ip) = 1 Then '周面摩擦力　maximum
                                        nf = nf + 1
                                    End If
                                Next ip
                                If nf >= 1 Then
                                    ' Only the first case in index order is kept per column. For
                                    ' example, if column 2 qualifies in cases 0 and 3,
                                    ' RetuSWC(2)=0 and case 3 is ignored.
                                    If RetuSWC(si) = -1 Then
                                        stringswc = 1
                                        RetuSWC(si) = i
                                    End If
                                End If
                            End If
                        End If
                    Next si
                End If
            End If
        Next i
        Hensu.FuKekka.MainSw = IFUChkSw '   出力対象Fu.pdt      MainSw=0:出力対象ないため
        Hensu.FuKekka.SubSw = stringswc
        ' Only the first RetuN entries are copied. Entries for unused columns keep their earlier
        ' FuKekka values.
        For ip = 0 To Hensu.Kui.RetuN - 1
            Hensu.FuKekka.RetuSw(ip) = RetuSWC(ip)
        Next ip
        nf = FreeFile()
        ' OpenMode.Output replaces any previous IFu.pdt.
        FileOpen(nf, Kyo_PATH & "\" & "IFu.pdt", OpenMode.Output)
        PrintLine(nf, "負の周面摩擦の検討")
        PrintLine(nf, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Hensu.Kyo_FILE)))
        PrintLine(nf, "$M0 負の周面摩擦の検討")
        PrintLine(nf, "$1  L1.pfm")
        ' The file was opened but no column passed the second-pass filters, so a single note is
        ' written and -1 is returned.
        If Hensu.FuKekka.SubSw = 0 Then
            PrintLine(nf, "$0  L1.pfm")
            PrintLine(nf, "00   対象となる杭がないため検討を省略します")
            FileClose(nf)
            Prn負の周面摩擦Main = -1
            Exit Function
        End If
        ' All three formula strings start empty, so a pattern not matched below passes empty
        ' strings to Prn負の周面摩擦Sub.
        Kyotihan = ""
        KyoName = ""
        Kyo_1J = ""
        PrintLine(nf, "$M1 負の周面摩擦の検討方法")
        PrintLine(nf, "$0  L1.pfm")
        PrintLine(nf, "$0  L1.pfm")
        PrintLine(nf, "00  《負の周面摩擦の最大値》")
        ' Siji_DasetuPtn selects the formula for the maximum negative skin friction. 0/1 use
        ' 0.5q_u, 2/5 use 0.8C_a, 3 uses 10N_c and 4 uses 8N_c. KyoName is kept for the per-column
        ' output.
        If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
            PrintLine(nf, "$0  Fu_式Rnfmax0.PFM")
            KyoName = "R$Snf,max$Z = (Σ2N$Ssi$ZL$Si$Z + Σ0.5q$Sui$ZL$Si$Z)U"
            PrintLine(nf, "00  " & KyoName)
            PrintLine(nf, "01  q$Sui$Z     : 層内での平均一軸圧縮強度(粘性土)           (kN/m$U2$Z)")
        ElseIf Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
            PrintLine(nf, "$0  Fu_式Rnfmax0.PFM")
            KyoName = "R$Snf,max$Z = (Σ2N$Ssi$ZL$Si$Z + Σ0.8C$Sai$ZL$Si$Z)U"
            PrintLine(nf, "00  " & KyoName)
            PrintLine(nf, "01  C$Sai$Z     : 層内での平均付着力(粘性土)                 (kN/m$U2$Z)")
        ElseIf Kui.Siji_DasetuPtn = 3 Then
            PrintLine(nf, "$0  Fu_式Rnfmax1.PFM")
            KyoName = "R$Snf,max$Z = (Σ2N$Ssi$ZL$Si$Z + Σ10N$Sci$ZL$Si$Z)U"
            PrintLine(nf, "00  " & KyoName)
        ElseIf Kui.Siji_DasetuPtn = 4 Then
            PrintLine(nf, "$0  Fu_式Rnfmax2.PFM")
            KyoName = "R$Snf,max$Z = (Σ2N$Ssi$ZL$Si$Z + Σ8N$Sci$ZL$Si$Z)U"
            PrintLine(nf, "00  " & KyoName)
        End If
        If Kui.KouzaiPtn = 0 Then
            PrintLine(nf, "$0  Fu_式001K.PFM")
        Else
            PrintLine(nf, "$0  Fu_式001H.PFM")
        End If
        PrintLine(nf, "$0  L1.pfm")
        PrintLine(nf, "00  《杭の先端支持力》")
        If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
            ' Kento方法 0 labels the bearing capacity R_p, and 1 or 2 label it R_pk. In the
            ' driven-pile case the second formula uses coefficient 8 for method 0 and 6 otherwise.
            PrintLine(nf, "$0  Fu_式Rp打込.PFM")
            If Hensu.Jo.Kento方法 = 0 Then
                Kyotihan = "R$Sp$Z      = 300NαA$Sp$Z + 2N$Ss$ZLU"
                Kyo_1J = "R$Sp$Z      = 8C$Sp$ZαA$Sp$Z + C$Sa$ZLU"
                PrintLine(nf, "00  " & Kyotihan)
                PrintLine(nf, "01  " & Kyo_1J)
                PrintLine(nf, "02  R$Sp$Z      : 杭の先端支持力                             (kN)")
            ElseIf Hensu.Jo.Kento方法 = 1 Or Hensu.Jo.Kento方法 = 2 Then
                Kyotihan = "R$Spk$Z     = 300NαA$Sp$Z + 2N$Ss$ZLU"
                Kyo_1J = "R$Spk$Z     = 6C$Sp$ZαA$Sp$Z + C$Sa$ZLU"
                PrintLine(nf, "00  " & Kyotihan)
                PrintLine(nf, "01  " & Kyo_1J)
                PrintLine(nf, "02  R$Spk$Z     : 杭の先端支持力                             (kN)")
            End If
        ElseIf Hensu.Kui.Siji_DasetuPtn = 2 Or Hensu.Kui.Siji_DasetuPtn = 5 Then
            PrintLine(nf, "$0  Fu_式Rp中堀.PFM")
            If Hensu.Jo.Kento方法 = 0 Then
                Kyotihan = "R$Sp$Z      = q$Sd$ZA$Sp$Z + Σ(2N$Ss$ZL + 0.8C$Sa$ZL)U"
                ' For this pattern both formula strings are the same.
                Kyo_1J = Kyotihan
                PrintLine(nf, "00  " & Kyotihan)
                PrintLine(nf, "01  R$Sp$Z      : 杭の先端支持力                             (kN)")
            ElseIf Hensu.Jo.Kento方法 = 1 Or Hensu.Jo.Kento方法 = 2 Then
                Kyotihan = "R$Spk$Z     = q$Sd$ZA$Sp$Z + Σ(2N$Ss$ZL + 0.8C$Sa$ZL)U"
                Kyo_1J = Kyotihan
                PrintLine(nf, "00  " & Kyotihan)
                PrintLine(nf, "01  R$Spk$Z     : 杭の先端支持力                             (kN)")
            End If
            If Hensu.Kui.Siji_DasetuPtn = 2 Then
                PrintLine(nf, "$0  PS式qdH24.PFM")
            Else
                PrintLine(nf, "$0  PS式qdH29.PFM")
            End If
        ElseIf Kui.Siji_DasetuPtn = 3 Then
            ' This pattern ignores Kento方法 and leaves Kyo_1J empty.
            PrintLine(nf, "$0  Fu_式Rp埋込.PFM")
            Kyotihan = "R$Sp$Z      = 200NηA$Sp$Z + (2N$Ss$ZL + 10N$Sc$ZL)U"
            PrintLine(nf, "00  " & Kyotihan)
        ElseIf Kui.Siji_DasetuPtn = 4 Then
            PrintLine(nf, "$0  Fu_式Rpジャ.PFM")
            If Hensu.Jo.Kento方法 = 0 Then
                Kyotihan = "R$Sp$Z      = q$Sd$ZA$Sp$Z + (2N$Ss$ZL + 8N$Sc$ZL)U"
                PrintLine(nf, "00  " & Kyotihan)
                PrintLine(nf, "01  R$Sp$Z      : 杭の先端支持力                             (kN)")
            ElseIf Hensu.Jo.Kento方法 = 1 Or Hensu.Jo.Kento方法 = 2 Then
                Kyotihan = "R$Spk$Z     = q$Sd$ZA$Sp$Z + (2N$Ss$ZL + 8N$Sc$ZL)U"
                PrintLine(nf, "00  " & Kyotihan)
                PrintLine(nf, "01  R$Spk$Z     : 杭の先端支持力                             (kN)")
            End If
        End If
        ' The check-formula layout depends on Kento方法. Method 2 also writes three factors
        ' formatted to two decimals, so a value of 0.9 prints as "0.90".
        If Hensu.Jo.Kento方法 = 0 Then
            PrintLine(nf, "$0  Fu_式10.PFM")
        ElseIf Hensu.Jo.Kento方法 = 1 Then
            PrintLine(nf, "$0  Fu_式11.PFM")
        ElseIf Hensu.Jo.Kento方法 = 2 Then
            PrintLine(nf, "$0  PIR_KSMN00.PFM")
            PrintLine(nf, "10  " & Format(Hensu.BubunH30Ku_Sj(0, 1).MM, "0.00"))
            PrintLine(nf, "00  " & Format(Hensu.BubunH30Ku_Fu(0).MM, "0.00"))
            PrintLine(nf, "01  " & Format(Hensu.BubunH30Ku_Fu(1).MM, "0.00"))
        End If
        If Kui.KouzaiPtn = 0 Then
            PrintLine(nf, "$0  Fu_式AeK.PFM")
        Else
            PrintLine(nf, "$0  Fu_式AeH.PFM")
        End If
        ' Each column with a recorded case gets a heading such as "2列目[name]", using the name of
        ' that case. Its p_ru_uckm_nkbr entry and the formula strings are then passed to the sub,
        ' which writes into the same open file.
        For si = 0 To Hensu.Kui.RetuN - 1
            If RetuSWC(si) <> -1 Then
                PrintLine(nf, "$1  L1.pfm")
                PrintLine(nf, "00  " & si + 1 & "列目[" & Hensu.Kento(RetuSWC(si)).Name & "]")
                Prn負の周面摩擦Sub(nf, Hensu.p_ru_uckm_nkbr(RetuSWC(si), si), KyoName, Kyotihan, Kyo_1J)
            End If
        Next si
        FileClose(nf)
        Prn負の周面摩擦Main = 0
    End Function
End Module
