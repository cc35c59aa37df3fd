''' <summary>
''' チェックシート ZZCheck.pdt(Kyo_PATH)：計算終了後、有効な検討ケースごとの照査結果(計算値・許容値・判定)と、
''' 計算時の警告(CWMsg)を書く。重力式は Syousa、杭式・矢板式は PrnKui結果一覧 が入れた Kui結果一覧 による。
''' </summary>
Module PrnCheckSheet
    ''' <summary>
    ''' Writes ZZCheck.pdt under Kyo_PATH, replacing any earlier file. It prints one block for each
    ''' case among Kento(0) to Kento(9) whose Sw is not 0, then the warning lines.
    ''' </summary>
    Public Sub WriteCheckSheet()
        Dim HouStr() As String = {"海→", "←陸"}
        Dim JouStr() As String = {"常時", "地震時", "異常時"}
        Dim FNum As Integer = FreeFile()
        FileOpen(FNum, Kyo_PATH & "\ZZCheck.pdt", OpenMode.Output)
        PrintLine(FNum, "チェックシート")
        PrintLine(FNum, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))
        PrintLine(FNum, "$M0 チェックシート")
        PrintLine(FNum, "$1  L1.pfm")
        For i As Integer = 0 To 9
            If Kento(i).Sw = 0 Then Continue For
            PrintLine(FNum, "$M1 [" & Kento(i).Name & "]")
            Gyou(FNum, "検討方向 " & HouStr(Kento(i).Hou) & "  " & JouStr(Kento(i).Jou))
            Gyou(FNum, String.Format("{0,-14}{1,12}{2,12}{3,12}  {4}", "照査項目", "計算値1", "計算値2", "許容値", "判定"))
            ' With KisoPtn 0, the four Syousa checks are printed. Any other pattern prints pile
            ' result rows from Kui結果一覧(i).
            If Jo.KisoPtn = 0 Then
                Dim Nam() As String = {"滑動", "転倒", "堤体底面反力", "支持力"}
                For j As Integer = 0 To 3
                    ' The second value is shown only for rows 2 and 3. Rows 0 and 1 leave that
                    ' column blank.
                    Gyou(FNum, String.Format("{0,-14}{1,12:0.000}{2,12}{3,12:0.000}  {4}", Nam(j), Syousa(i, j).K1, If(j < 2, "", Format(Syousa(i, j).K2, "0.000")), Syousa(i, j).AN, HntStr(Syousa(i, j).HNT)))
                Next
            Else
                Dim R As Kyo構造体.Kui結果一覧Para = Kui結果一覧(i)
                Gyou(FNum, String.Format("{0,-14}{1,12}{2,12}{3,12}  {4}", "応力度", "", "", "", HntStr(R.OuAll.Hnt)))
                Gyou(FNum, String.Format("{0,-14}{1,12}{2,12}{3,12}  {4}", "根入れ長", "", "", "", HntStr(R.NeAll.Hnt)))
                Gyou(FNum, String.Format("{0,-14}{1,12}{2,12}{3,12}  {4}", "継手位置", "", "", "", HntStr(R.Mmax1_2All.Hnt)))
                Gyou(FNum, String.Format("{0,-14}{1,12:0.000}{2,12}{3,12:0.000}  {4}", "変位量(cm)", R.HeAll.VCal, "", R.HeAll.VKyo, HntStr(R.HeAll.Hnt)))
                ' The bearing row appears only when SijiSw for the current KisoPtn is 1. The pile
                ' head row appears only for KisoPtn 1 with KT_RootSw 1.
                If Jo.SijiSw(Jo.KisoPtn) = 1 Then Gyou(FNum, String.Format("{0,-14}{1,12}{2,12}{3,12}  {4}", "支持力", "", "", "", HntStr(R.SiAll.Hnt)))
                If Jo.KisoPtn = 1 And Kui.KT_RootSw = 1 Then Gyou(FNum, String.Format("{0,-14}{1,12}{2,12}{3,12}  {4}", "杭頭部", "", "", "", HntStr(R.KTAll.Hnt)))
            End If
        Next
        If CWMsg <> "" Then
            PrintLine(FNum, "$M1 計算時の警告")
            ' CWMsg is split on CR LF, and empty entries are dropped, so each warning is printed
            ' as its own row.
            For Each s As String In CWMsg.Split(New String() {ControlChars.CrLf}, StringSplitOptions.RemoveEmptyEntries)
                Gyou(FNum, s)
            Next
        End If
        FileClose(FNum)
    End Sub

    ''' <summary>
    ''' Each row is an L1.pfm template line followed by its text in field 00.
    ''' </summary>
    Private Sub Gyou(ByVal FNum As Integer, ByVal s As String)
        PrintLine(FNum, "$0  L1.pfm")
        PrintLine(FNum, "00  " & s)
    End Sub

    '判定 0:OUT 1:OK それ以外(照査なし):--
    Private Function HntStr(ByVal Hnt As Integer) As String
        Return If(Hnt = 1, "OK", If(Hnt = 0, "OUT", "--"))
    End Function
End Module
