''' <summary>
''' Loads two fixed-width Shift-JIS section catalogues into the shared Hensu.Kui state: steel pipe
''' pile data into Ko_Kui and Ko_Num, and H-section data into Hk_Kui and Hk_Num. Each reader first
''' checks that the file exists. If it does not, it shows an error box and returns with state
''' untouched. Otherwise it reads a count line and then nested records, taking every field by column
''' position with Mid and Val, so blank or non-numeric fields become 0. The readers share no state
''' and can run in either order, and each re-dimensions its own array, discarding earlier contents.
''' </summary>
Module Gaibu_Input

    '--------------------------------------------------------------------------------
    '   鋼管杭カタログ値入力　　　　　
    '--------------------------------------------------------------------------------
    Public Sub Read_KKui_Data(ByVal FileName As String)

        ' The file holds a count line, then for each pile a header line (Kuikei in columns 1–11,
        ' section count ns in 12–22) followed by ns lines of five 11-column values.
        Dim i, ia As Integer
        Dim mojiretsu As String
        Dim Leng As Integer

        If System.IO.File.Exists(FileName) = False Then
            MsgBox("鋼管杭のカタログ値ファイル" & vbCrLf & _
                   "[" & FileName & "]" & vbCrLf & _
                   "の読み込みに失敗しました" & vbCrLf & _
                   "ファイルが移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Exit Sub
        End If

        Try
            Using objReader As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' 1行目は必ず読み込む
                mojiretsu = objReader.ReadLine()
                Hensu.Kui.Ko_Num = CInt(Val(mojiretsu))
                ' ReDim to Ko_Num gives Ko_Num+1 slots, and the loop fills every one, so a first
                ' line of 2 makes the reader take three pile records.
                ReDim Hensu.Kui.Ko_Kui(Hensu.Kui.Ko_Num)

                For ia = 0 To Hensu.Kui.Ko_Num
                    mojiretsu = objReader.ReadLine()
                    Hensu.Kui.Ko_Kui(ia).Kuikei = Val(Mid(mojiretsu, 1, 11))
                    Hensu.Kui.Ko_Kui(ia).ns = CInt(Val(Mid(mojiretsu, 12, 11)))

                    ' Each per-section array gets ns+1 slots, but only indexes 0 to ns-1 are
                    ' filled; ns = 0 reads no lines for that pile.
                    ReDim Hensu.Kui.Ko_Kui(ia).Atsu(Hensu.Kui.Ko_Kui(ia).ns)
                    ReDim Hensu.Kui.Ko_Kui(ia).A(Hensu.Kui.Ko_Kui(ia).ns)
                    ReDim Hensu.Kui.Ko_Kui(ia).Im(Hensu.Kui.Ko_Kui(ia).ns)
                    ReDim Hensu.Kui.Ko_Kui(ia).Z(Hensu.Kui.Ko_Kui(ia).ns)
                    ReDim Hensu.Kui.Ko_Kui(ia).r(Hensu.Kui.Ko_Kui(ia).ns)
                    For i = 0 To Hensu.Kui.Ko_Kui(ia).ns - 1
                        Leng = 1
                        mojiretsu = objReader.ReadLine()

                        ' Fields start at columns 1, 12, 23, 34 and 45; Leng advances by 11 so
                        ' each Mid starts where the previous field ended.
                        Hensu.Kui.Ko_Kui(ia).Atsu(i) = Val(Mid(mojiretsu, Leng, 11))
                        Leng = Leng + 11

                        Hensu.Kui.Ko_Kui(ia).A(i) = Val(Mid(mojiretsu, Leng, 11))
                        Leng = Leng + 11

                        Hensu.Kui.Ko_Kui(ia).Im(i) = Val(Mid(mojiretsu, Leng, 11))
                        Leng = Leng + 11

                        Hensu.Kui.Ko_Kui(ia).Z(i) = Val(Mid(mojiretsu, Leng, 11))
                        Leng = Leng + 11

                        Hensu.Kui.Ko_Kui(ia).r(i) = Val(Mid(mojiretsu, Leng, 11))
                        Leng = Leng + 11
                    Next i
                Next ia

                ' After this step Ko_Num is the number of records read (3 in the example above).
                ' If any read or parse throws, the empty Catch skips this step, leaving Ko_Num at
                ' the first-line value with no message.
                Hensu.Kui.Ko_Num += 1
                ' StreamReaderのインスタンスのリソースを解放してファイルを閉じる
                objReader.Close()
            End Using
        Catch ex As Exception
        End Try

    End Sub
    '--------------------------------------------------------------------------------
    '   H鋼カタログ値入力
    '--------------------------------------------------------------------------------
    Public Sub Read_H_ko_Data(ByVal FileName As String)

        ' The file holds a group count in columns 1–10; each group has a line with its series
        ' count, and each series has a line with its name (columns 1–10) and size count (11–20),
        ' followed by that many size lines.
        Dim i, ia, sp As Integer
        Dim Asu, ii As Integer
        Dim mojiretsu As String
        Dim ns As Integer
        Dim PP As Integer = 0

        If System.IO.File.Exists(FileName) = False Then
            MsgBox("H鋼のカタログ値ファイル" & vbCrLf & _
                   "[" & FileName & "]" & vbCrLf & _
                   "の読み込みに失敗しました" & vbCrLf & _
                   "ファイルが移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Exit Sub
        End If

        Try
            Using objReader As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' 1行目は必ず読み込む
                mojiretsu = objReader.ReadLine()
                Asu = CInt(Val(Mid(mojiretsu, 1, 10)))


                ' Fixed 51 slots (indexes 0–50) hold the series of all groups together; a 52nd
                ' series throws IndexOutOfRangeException and goes to the Catch.
                ReDim Hensu.Kui.Hk_Kui(50)

                For ia = 0 To Asu - 1
                    mojiretsu = objReader.ReadLine()
                    ns = CInt(Val(Mid(mojiretsu, 1, 10)))
                    For ii = 0 To ns - 1
                        mojiretsu = objReader.ReadLine
                        ' Series are stored flat at index ii+PP, so groups of 3 and 2 series land
                        ' in slots 0–2 and 3–4.
                        Hensu.Kui.Hk_Kui(ii + PP).Sers = Trim(Mid(mojiretsu, 1, 10))
                        sp = CInt(Val(Mid(mojiretsu, 11, 10)))
                        Hensu.Kui.Hk_Kui(ii + PP).ns = sp
                        ReDim Preserve Hensu.Kui.Hk_Kui(ii + PP).H(sp)
                        ReDim Preserve Hensu.Kui.Hk_Kui(ii + PP).B(sp)
                        ReDim Preserve Hensu.Kui.Hk_Kui(ii + PP).t1(sp)
                        ReDim Preserve Hensu.Kui.Hk_Kui(ii + PP).t2(sp)
                        ReDim Preserve Hensu.Kui.Hk_Kui(ii + PP).A(sp)
                        ReDim Preserve Hensu.Kui.Hk_Kui(ii + PP).Ix(sp)
                        ReDim Preserve Hensu.Kui.Hk_Kui(ii + PP).Iy(sp)
                        ReDim Preserve Hensu.Kui.Hk_Kui(ii + PP).zx(sp)
                        ReDim Preserve Hensu.Kui.Hk_Kui(ii + PP).zy(sp)

                        For i = 0 To sp - 1
                            mojiretsu = objReader.ReadLine()
                            Hensu.Kui.Hk_Kui(ii + PP).H(i) = Val(Mid(mojiretsu, 1, 10))
                            Hensu.Kui.Hk_Kui(ii + PP).B(i) = Val(Mid(mojiretsu, 11, 10))
                            Hensu.Kui.Hk_Kui(ii + PP).t1(i) = Val(Mid(mojiretsu, 21, 10))
                            Hensu.Kui.Hk_Kui(ii + PP).t2(i) = Val(Mid(mojiretsu, 31, 10))
                            ' Columns 41–50 are skipped; A through zy come from columns 51–100.
                            Hensu.Kui.Hk_Kui(ii + PP).A(i) = Val(Mid(mojiretsu, 51, 10))
                            Hensu.Kui.Hk_Kui(ii + PP).Ix(i) = Val(Mid(mojiretsu, 61, 10))
                            Hensu.Kui.Hk_Kui(ii + PP).Iy(i) = Val(Mid(mojiretsu, 71, 10))
                            Hensu.Kui.Hk_Kui(ii + PP).zx(i) = Val(Mid(mojiretsu, 81, 10))
                            Hensu.Kui.Hk_Kui(ii + PP).zy(i) = Val(Mid(mojiretsu, 91, 10))
                        Next i
                    Next ii
                    ' PP grows only after a group finishes, so it is both the next free slot and
                    ' the count of series in completed groups.
                    PP = PP + ns
                Next ia

                ' StreamReaderのインスタンスのリソースを解放してファイルを閉じる
                objReader.Close()
                ' Hk_Num counts series, not groups: 5 in the example above.
                Hensu.Kui.Hk_Num = PP
            End Using
        Catch ex As Exception
            ' A read error keeps the series of the groups read in full, and Hk_Num counts them.
            Hensu.Kui.Hk_Num = PP
        End Try
    End Sub

End Module
