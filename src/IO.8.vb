' Fills Taisu(0) and Taisu(1) from the text files CGATA.MST and SGATA.MST under Kyo_PATH,
' resetting both entries before either file is read.
Partial Module IO

    Function Read_Taisu() As Integer
        Dim fnum As Integer
        Dim fname As String
        Dim I As Integer, ii As Integer, m As Integer

        For i = 0 To 1
            Taisu(i).ini()
        Next

        For i = 0 To 1
            If i = 0 Then fname = "\CGATA.MST"
            If i = 1 Then fname = "\SGATA.MST"
            fnum = FreeFile()
            FileOpen(fnum, Kyo_PATH & fname, OpenMode.Input)
            ' Skips three header lines before the data rows.
            For ii = 0 To 2
                LineInput(fnum)
            Next

            With Taisu(i)
                For ii = 0 To .N - 1
                    For m = 0 To 6
                        Input(fnum, .Dt(ii, m))
                    Next
                    ' Columns 0, 2, 3, 4 and 6 are copied into per-row arrays, while columns 1 and
                    ' 5 stay only in Dt.
                    .lt(ii) = .Dt(ii, 0)
                    .lmax(ii) = .Dt(ii, 2)
                    .llm1(ii) = .Dt(ii, 3)
                    .ly0(ii) = .Dt(ii, 4)
                    .li0(ii) = .Dt(ii, 6)
                Next
            End With
            FileClose(fnum)
        Next
    End Function

End Module
