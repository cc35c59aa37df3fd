' Reads a pile-head calculation result text file and copies each column's horizontal force, axial
' force and bending moment into caller arrays. It also appends one text file's contents to
' another. The reader scans line by line for two marker lines. An error marker can abort with a
' message. A results marker is followed by one eight-value record for each of Hensu.Kui.RetuN
' columns.
Partial Module IO


    ''' <summary> 
    ''' 杭頭部の計算結果ファイルを読み込み、各列の作用力と曲げモーメントを取得する 
    ''' </summary> 
    ''' <returns>-1:失敗, 0:成功</returns> 
    Public Function Read_PilResultfor杭頭部(ByVal KNo As Integer, ByVal DataFileName As String, _
                                 ByRef PV() As Double, ByRef PH() As Double, ByRef MM() As Double) As Integer
        Dim tt3 As Integer
        Dim Err_mojiretu As String
        Err_mojiretu = ""
        '-------------------------------------------------------------- 
        If Not System.IO.File.Exists(DataFileName) Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If
        Dim SErr_mojiretu As String
        SErr_mojiretu = ""
        Dim FileNumber As Integer
        ' FreeFile supplies an unused number for the legacy VB file functions, and every exit
        ' after the open closes it.
        FileNumber = FreeFile()
        FileOpen(FileNumber, DataFileName, OpenMode.Input)
        Try
        Dim Bunseki2 As Integer
        Do Until EOF(FileNumber) 'End Ofファイルまで 
            SErr_mojiretu = LineInput(FileNumber)
            ' The error marker is followed by an error kind and a message. Kind 1 also carries a
            ' zero-based column index, shown one-based (index 2 appears as "3列目"). Other kinds are
            ' read and scanning continues.
            If SErr_mojiretu = "##計算時エラー##" Then

                Input(FileNumber, Bunseki2)
                Input(FileNumber, SErr_mojiretu)

                If Bunseki2 = 1 Then
                    Dim KansyosyaNo As Integer
                    Input(FileNumber, KansyosyaNo)
                    Dim KansyosyaNo1 As Integer
                    KansyosyaNo1 = KansyosyaNo
                    MsgBox("【" & Hensu.Kento(KNo).Name & "】 " & KansyosyaNo1 + 1 & "列目でβが計算できませんでした" & vbNewLine _
                     & "杭長が短すぎます" & vbNewLine _
                     & "計算を中止します", MsgBoxStyle.Critical, "計算時エラー")

                    FileClose(FileNumber)
                    Return -1  '失敗 
                End If

            ElseIf SErr_mojiretu = "##杭頭変位及び作用力##" Then
                ' Skips the header line that follows the results marker.
                SErr_mojiretu = LineInput(FileNumber)
                ' Each column's eight values come in fixed order, and only the third to fifth are
                ' kept. PH, PV and MM therefore need at least RetuN elements. A repeated marker
                ' overwrites earlier values.
                For tt3 = 0 To Hensu.Kui.RetuN - 1
                    Dim Zmax As Double
                    Dim Xs As Double
                    Dim 杭頭回転角 As Double
                    Dim 横力Ph As Double
                    Dim 軸力Pv As Double
                    Dim 曲げモーメント As Double
                    Dim 杭頭部最大変位 As Double
                    Dim せん断力 As Double
                    Input(FileNumber, Zmax)
                    Input(FileNumber, Xs)
                    Input(FileNumber, 横力Ph)
                    Input(FileNumber, 軸力Pv)
                    Input(FileNumber, 曲げモーメント)
                    Input(FileNumber, 杭頭回転角)
                    Input(FileNumber, 杭頭部最大変位)
                    Input(FileNumber, せん断力)
                    PH(tt3) = 横力Ph
                    PV(tt3) = 軸力Pv
                    MM(tt3) = 曲げモーメント
                Next
            End If
        Loop
        Catch
            ' Closes the file before rethrowing so a read failure does not leave the number open.
            FileClose(FileNumber)
            Throw
        End Try
        FileClose(FileNumber)

        If Err_mojiretu <> "" Then
            MsgBox(Err_mojiretu & vbCrLf & "計算を中止します" & vbCrLf & "土層条件を確認してください！", MsgBoxStyle.Critical, "計算時エラー[Read_PilResult]")
            Return -1  '失敗 
        Else
            Return 0 '成功 
        End If
    End Function

#Region "任意ファイルの末尾に、別ファイルを追記"

    ''' <summary> 
    ''' ファイルAの末尾にファイルBの内容を追記する 
    ''' </summary> 
    Public Function File追記_Stream(ByVal A As String, ByVal B As String) As Object
        Dim ss As String
        ' B is read entirely into memory with the same encoding used to write A.
        Using sr As New System.IO.StreamReader(B, FileIOEncoding())
            'Bの内容を読み込む 
            ss = sr.ReadToEnd()
        End Using
        ' True opens A for appending, and StreamWriter creates A if it does not exist.
        Using sw As New System.IO.StreamWriter(A, True, FileIOEncoding())
            'Aの末尾にBの内容を書き加える 
            sw.Write(ss)
        End Using
        ' Returns 0 on every normal exit, and failures surface as exceptions from the reader or
        ' writer.
        Return 0
    End Function

#End Region


End Module
