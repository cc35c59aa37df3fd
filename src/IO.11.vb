' Reads one calculation-data text file into the module's shared arrays PZN, PZY, Plk, PP and
' Syousa, after first resetting all of them. The file is a sequence of "##...##" marker lines.
' Each marker is followed by a fixed pattern of values that the matching Case branch consumes with
' Input. The "##Case番号##" marker sets which first-dimension row the later markers write to, so it
' must come before the sections it governs. After the file is closed, a consistency check compares
' two stored PP totals per active case and shows a warning. The function returns -1 when it aborts
' and 0 otherwise.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Environment

Partial Module IO
    ''' <summary>
    ''' Returns -1 without touching the shared arrays when the file does not exist. Returns -1 after
    ''' the reset, but with the arrays only partly filled, when the file's version is newer than
    ''' CFileVer. Otherwise it returns 0, even when some sections failed to parse. Exceptions other
    ''' than InvalidCastException propagate to the caller after the file is closed.
    ''' </summary>
    Public Function Read_CFile_重力式(ByVal DataFileName As String) As Integer
        ' The existence check runs before any reset. A missing file therefore leaves the data from
        ' the previous load intact.
        If File.Exists(DataFileName) = False Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Read_CFile_重力式 = -1
            Exit Function

        End If
        Dim i As Integer
        Dim j As Integer

        ' Every element of every target array is reset before reading. Any section absent from the
        ' file then holds reset values, not leftovers from an earlier call. This reset must stay
        ' ahead of the read loop.
        For i = 0 To PZN.GetLength(0) - 1
            For j = 0 To PZN.GetLength(1) - 1
                PZN(i, j).ini()
            Next j
        Next i

        ' PZY elements are reset with a size of 0. The sections below call ini again with the real
        ' entry count once they know it.
        For i = 0 To PZY.GetLength(0) - 1
            For j = 0 To PZY.GetLength(1) - 1
                PZY(i, j).ini(0)
            Next j
        Next i
        Dim k As Integer
        For i = 0 To Plk.GetLength(0) - 1
            For j = 0 To Plk.GetLength(1) - 1
                For k = 0 To Plk.GetLength(2) - 1
                    Plk(i, j, k).ini()
                    ' Type is set after ini(), so the value 2 survives the reset. Swapping the two
                    ' lines would let ini overwrite it.
                    Plk(i, j, k).Type = 2
                Next k
            Next j
        Next i

        For i = 0 To PP.GetLength(0) - 1
            For j = 0 To PP.GetLength(1) - 1
                PP(i, j).ini()
            Next j
        Next i

        For i = 0 To Syousa.GetLength(0) - 1
            For j = 0 To Syousa.GetLength(1) - 1
                Syousa(i, j).ini()
            Next j
        Next i


        ' These locals are scratch variables shared by all sections. A variable's name does not
        ' always match the field it ends up in; see the concentrated-load sections. Kouji_Kisou
        ' starts at 0, so markers that appear before any "##Case番号##" write to row 0.
        Dim kk As String
        kk = ""
        Dim CTtmp As Integer
        Dim Case番号 As Integer
        Dim Kouji_Kisou As Integer
        Dim Version As Integer

        Dim YoNaiNo As Integer
        Dim LU As Double
        Dim PU As Double
        Dim LS As Double
        Dim PS As Double
        Dim DPFCW As Double
        Dim NuriSW As Integer

        '補足事項
        Dim GPV_GV As Double
        Dim PS_PK As Double
        Dim TPW As Double
        Dim EtcPH As Double
        Dim EtcPV As Double
        Dim pp1 As Double
        Dim pp2 As Double
        Dim pp3 As Double
        Dim K1 As Double
        Dim K2 As Double
        Dim AN As Double
        Dim BB As Double
        Dim EE As Double
        Dim BAI1 As Integer

        ' FreeFile supplies a file number not currently in use. The same number is used by every
        ' Input, LineInput and FileClose call below.
        CTtmp = FreeFile()
        Dim ErrStr As String
        ErrStr = ""
        Dim KiZaiStr As String
        KiZaiStr = ""
        FileOpen(CTtmp, DataFileName, OpenMode.Input)
        ' Reading continues until end of file. No marker stops the loop early. Only the version
        ' check returns from inside it.
        Do While EOF(CTtmp) <> True
            ' The Try wraps a single marker so that a non-numeric value (InvalidCastException)
            ' only records that marker and reading carries on with the next line. That section
            ' stays partly filled. Other exception types close the file and are passed on.
            Try
                ' Each pass reads one whole line and treats it as a marker. The values after a
                ' marker are consumed by the Input calls in its branch.
                kk = LineInput(CTtmp)
                ' Matching is exact string equality. A line that matches no Case, including a
                ' misspelled marker, is skipped with no effect and no error.
                Select Case kk
                    Case "##バージョン##"
                        ' If the version marker is missing, Version stays 0 and the check below
                        ' always passes.
                        Input(CTtmp, Version)
                        ' The shared arrays have already been reset at this point and possibly
                        ' partly filled by earlier markers. The caller must treat -1 as "no usable
                        ' data".
                        If Version > CFileVer Then
                            MsgBox("現在のシステムより新しいバージョンのシステムで計算されたデータは読み込みました。" & vbCr & _
                                      "計算を中止します。", MsgBoxStyle.Information, "読み込みエラー")
                            FileClose({CTtmp})
                            Return -1
                        End If
                    Case "##Case番号##"
                        ' The file numbers cases from 1, while the arrays are indexed from 0. For
                        ' example, a value of 3 makes every following section write to row 2 until
                        ' the next case marker.
                        Input(CTtmp, Case番号)
                        Kouji_Kisou = Case番号 - 1

                    ' Three values are read so the file position moves past the whole record. Only
                    ' the first two are stored, into PZN slots 0 and 1.
                    Case "##胸壁##"
                        Input(CTtmp, GPV_GV)
                        Input(CTtmp, PS_PK)
                        Input(CTtmp, TPW)
                        PZN(Kouji_Kisou, 0).P = GPV_GV
                        PZN(Kouji_Kisou, 1).P = PS_PK
                    Case "##慣性力##"
                        Input(CTtmp, GPV_GV)
                        PZN(Kouji_Kisou, 2).P = GPV_GV
                    ' Distributed-pressure sections start with an entry count YoNaiNo and then
                    ' have that many fixed-size records. This one has four values per record: LU,
                    ' PU, LS, PS. A count of 0 skips the loop, leaving an empty slot 3.
                    Case "##主働土圧##"
                        Input(CTtmp, YoNaiNo)
                        ' The slot is reset to size 0 first, then KN is set. ini is then called
                        ' again with the count so the LU/PU/LS/PS arrays can take indexes 0 to
                        ' YoNaiNo-1 in the loop.
                        PZY(Kouji_Kisou, 3).ini(0)
                        PZY(Kouji_Kisou, 3).KN = YoNaiNo
                        PZY(Kouji_Kisou, 3).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1
                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            PZY(Kouji_Kisou, 3).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 3).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 3).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 3).PS(BAI1) = PS
                        Next BAI1
                    ' Records in this section have five values. The fifth is read into NuriSW so
                    ' the next Input starts at the following record. If the file had only four,
                    ' every later value would shift by one.
                    Case "##受働土圧##"
                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 5).ini(0)
                        PZY(Kouji_Kisou, 5).KN = YoNaiNo
                        PZY(Kouji_Kisou, 5).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1
                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 5).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 5).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 5).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 5).PS(BAI1) = PS
                        Next BAI1
                    ' Same five-value record layout as the passive section, stored in PZY slot 7.
                    ' Here the fifth value is kept per entry in NuriSw.
                    Case "##波圧##"
                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 7).ini(0)
                        PZY(Kouji_Kisou, 7).KN = YoNaiNo
                        PZY(Kouji_Kisou, 7).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1

                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 7).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 7).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 7).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 7).PS(BAI1) = PS
                            PZY(Kouji_Kisou, 7).NuriSw(BAI1) = NuriSW
                        Next BAI1
                    ' Same layout as slot 7, stored in PZY slot 39.
                    Case "##陸側波圧##"

                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 39).ini(0)
                        PZY(Kouji_Kisou, 39).KN = YoNaiNo
                        PZY(Kouji_Kisou, 39).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1

                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 39).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 39).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 39).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 39).PS(BAI1) = PS
                            PZY(Kouji_Kisou, 39).NuriSw(BAI1) = NuriSW
                        Next BAI1
                    ' Unlike the distributed sections, this one has no count-driven loop and does
                    ' not call ini. Seven values are read in a fixed order. KN is forced to 1 and
                    ' the values go into index 0 of PU and PS and the X/Y pairs of YoZen and
                    ' YoKou. The first value, read into YoNaiNo, becomes YoBPtn.
                    Case "##揚圧力##"
                        Input(CTtmp, YoNaiNo)
                        Input(CTtmp, pp1)
                        Input(CTtmp, DPFCW)
                        Input(CTtmp, pp2)
                        Input(CTtmp, pp3)
                        Input(CTtmp, K1)
                        Input(CTtmp, K2)
                        PZY(Kouji_Kisou, 8).KN = 1
                        PZY(Kouji_Kisou, 8).YoBPtn = YoNaiNo
                        PZY(Kouji_Kisou, 8).PU(0) = pp1
                        PZY(Kouji_Kisou, 8).PS(0) = DPFCW
                        PZY(Kouji_Kisou, 8).YoZen.X = pp2
                        PZY(Kouji_Kisou, 8).YoZen.Y = pp3
                        PZY(Kouji_Kisou, 8).YoKou.X = K1
                        PZY(Kouji_Kisou, 8).YoKou.Y = K2
                    ' Five-value records, same handling as slot 7, stored in PZY slot 9.
                    Case "##静水圧##"
                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 9).ini(0)
                        PZY(Kouji_Kisou, 9).KN = YoNaiNo
                        PZY(Kouji_Kisou, 9).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1

                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 9).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 9).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 9).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 9).PS(BAI1) = PS
                            PZY(Kouji_Kisou, 9).NuriSw(BAI1) = NuriSW
                        Next BAI1
                    ' The count goes into DPN, not KN, and KN is fixed at 1. Each record has only
                    ' two values, LU and PU, and nothing is stored into LS or PS.
                    Case "##動水圧##"
                        Input(CTtmp, YoNaiNo)

                        PZY(Kouji_Kisou, 10).ini(0)
                        PZY(Kouji_Kisou, 10).DPN = YoNaiNo
                        PZY(Kouji_Kisou, 10).ini(YoNaiNo)
                        PZY(Kouji_Kisou, 10).KN = 1
                        For BAI1 = 0 To YoNaiNo - 1

                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            ' LU is stored as an offset from the value returned by GetFDL for this
                            ' row and index 6. For example, if GetFDL returns 10.0 and the file
                            ' holds 3.5, the stored LU is 6.5.
                            PZY(Kouji_Kisou, 10).LU(BAI1) = (GetFDL(Kouji_Kisou, 6) - LU)
                            PZY(Kouji_Kisou, 10).PU(BAI1) = PU
                        Next BAI1
                    ' The five concentrated-load markers share one six-value layout and fill PZY
                    ' slots 11 to 15. The mapping does not follow the variable names. The 1st and
                    ' 2nd values go to EtcPH.X/Y, the 3rd (read into LU) to PU(0), the 4th and 5th
                    ' (read into PU and LS) to EtcPV.X/Y, and the 6th to PS(0).
                    Case "##他集中１##"

                        Input(CTtmp, EtcPH)
                        Input(CTtmp, pp1)
                        Input(CTtmp, LU)
                        Input(CTtmp, PU)
                        Input(CTtmp, LS)
                        Input(CTtmp, PS)
                        PZY(Kouji_Kisou, 11).ini(0)
                        PZY(Kouji_Kisou, 11).KN = 1
                        PZY(Kouji_Kisou, 11).EtcPH.X = EtcPH
                        PZY(Kouji_Kisou, 11).EtcPH.Y = pp1
                        PZY(Kouji_Kisou, 11).PU(0) = LU
                        PZY(Kouji_Kisou, 11).EtcPV.X = PU
                        PZY(Kouji_Kisou, 11).EtcPV.Y = LS
                        PZY(Kouji_Kisou, 11).PS(0) = PS
                    Case "##他集中２##"
                        Input(CTtmp, EtcPH)
                        Input(CTtmp, pp1)
                        Input(CTtmp, LU)
                        Input(CTtmp, PU)
                        Input(CTtmp, LS)
                        Input(CTtmp, PS)
                        PZY(Kouji_Kisou, 12).ini(0)
                        PZY(Kouji_Kisou, 12).KN = 1
                        PZY(Kouji_Kisou, 12).EtcPH.X = EtcPH
                        PZY(Kouji_Kisou, 12).EtcPH.Y = pp1
                        PZY(Kouji_Kisou, 12).PU(0) = LU
                        PZY(Kouji_Kisou, 12).EtcPV.X = PU
                        PZY(Kouji_Kisou, 12).EtcPV.Y = LS
                        PZY(Kouji_Kisou, 12).PS(0) = PS
                    Case "##他集中３##"
                        Input(CTtmp, EtcPH)
                        Input(CTtmp, pp1)
                        Input(CTtmp, LU)
                        Input(CTtmp, PU)
                        Input(CTtmp, LS)
                        Input(CTtmp, PS)
                        PZY(Kouji_Kisou, 13).ini(0)
                        PZY(Kouji_Kisou, 13).KN = 1
                        PZY(Kouji_Kisou, 13).EtcPH.X = EtcPH
                        PZY(Kouji_Kisou, 13).EtcPH.Y = pp1
                        PZY(Kouji_Kisou, 13).PU(0) = LU
                        PZY(Kouji_Kisou, 13).EtcPV.X = PU
                        PZY(Kouji_Kisou, 13).EtcPV.Y = LS
                        PZY(Kouji_Kisou, 13).PS(0) = PS
                    Case "##他集中４##"
                        Input(CTtmp, EtcPH)
                        Input(CTtmp, pp1)
                        Input(CTtmp, LU)
                        Input(CTtmp, PU)
                        Input(CTtmp, LS)
                        Input(CTtmp, PS)
                        PZY(Kouji_Kisou, 14).ini(0)
                        PZY(Kouji_Kisou, 14).KN = 1
                        PZY(Kouji_Kisou, 14).EtcPH.X = EtcPH
                        PZY(Kouji_Kisou, 14).EtcPH.Y = pp1
                        PZY(Kouji_Kisou, 14).PU(0) = LU
                        PZY(Kouji_Kisou, 14).EtcPV.X = PU
                        PZY(Kouji_Kisou, 14).EtcPV.Y = LS
                        PZY(Kouji_Kisou, 14).PS(0) = PS
                    Case "##他集中５##"
                        Input(CTtmp, EtcPH)
                        Input(CTtmp, pp1)
                        Input(CTtmp, LU)
                        Input(CTtmp, PU)
                        Input(CTtmp, LS)
                        Input(CTtmp, PS)
                        PZY(Kouji_Kisou, 15).ini(0)
                        PZY(Kouji_Kisou, 15).KN = 1
                        PZY(Kouji_Kisou, 15).EtcPH.X = EtcPH
                        PZY(Kouji_Kisou, 15).EtcPH.Y = pp1
                        PZY(Kouji_Kisou, 15).PU(0) = LU
                        PZY(Kouji_Kisou, 15).EtcPV.X = PU
                        PZY(Kouji_Kisou, 15).EtcPV.Y = LS
                        PZY(Kouji_Kisou, 15).PS(0) = PS
                    ' The three H distributed-load markers fill PZY slots 16 to 18. They use the
                    ' same count-plus-five-value records as slot 7, including NuriSw.
                    Case "##他分布H１##"
                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 16).ini(0)
                        PZY(Kouji_Kisou, 16).KN = YoNaiNo
                        PZY(Kouji_Kisou, 16).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1
                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 16).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 16).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 16).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 16).PS(BAI1) = PS
                            PZY(Kouji_Kisou, 16).NuriSw(BAI1) = NuriSW
                        Next BAI1
                    Case "##他分布H２##"
                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 17).ini(0)
                        PZY(Kouji_Kisou, 17).KN = YoNaiNo
                        PZY(Kouji_Kisou, 17).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1
                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 17).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 17).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 17).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 17).PS(BAI1) = PS
                            PZY(Kouji_Kisou, 17).NuriSw(BAI1) = NuriSW
                        Next BAI1
                    Case "##他分布H３##"
                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 18).ini(0)
                        PZY(Kouji_Kisou, 18).KN = YoNaiNo
                        PZY(Kouji_Kisou, 18).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1
                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 18).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 18).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 18).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 18).PS(BAI1) = PS
                            PZY(Kouji_Kisou, 18).NuriSw(BAI1) = NuriSW
                        Next BAI1
                    ' The three V distributed-load markers fill PZY slots 19 to 21 with the same
                    ' record layout as the H markers.
                    Case "##他分布V１##"
                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 19).ini(0)
                        PZY(Kouji_Kisou, 19).KN = YoNaiNo
                        PZY(Kouji_Kisou, 19).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1
                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 19).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 19).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 19).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 19).PS(BAI1) = PS
                            PZY(Kouji_Kisou, 19).NuriSw(BAI1) = NuriSW
                        Next BAI1
                    Case "##他分布V２##"
                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 20).ini(0)
                        PZY(Kouji_Kisou, 20).KN = YoNaiNo
                        PZY(Kouji_Kisou, 20).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1
                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 20).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 20).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 20).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 20).PS(BAI1) = PS
                            PZY(Kouji_Kisou, 20).NuriSw(BAI1) = NuriSW
                        Next BAI1
                    Case "##他分布V３##"
                        Input(CTtmp, YoNaiNo)
                        PZY(Kouji_Kisou, 21).ini(0)
                        PZY(Kouji_Kisou, 21).KN = YoNaiNo
                        PZY(Kouji_Kisou, 21).ini(YoNaiNo)
                        For BAI1 = 0 To YoNaiNo - 1
                            Input(CTtmp, LU)
                            Input(CTtmp, PU)
                            Input(CTtmp, LS)
                            Input(CTtmp, PS)
                            Input(CTtmp, NuriSW)
                            PZY(Kouji_Kisou, 21).LU(BAI1) = LU
                            PZY(Kouji_Kisou, 21).PU(BAI1) = PU
                            PZY(Kouji_Kisou, 21).LS(BAI1) = LS
                            PZY(Kouji_Kisou, 21).PS(BAI1) = PS
                            PZY(Kouji_Kisou, 21).NuriSw(BAI1) = NuriSW
                        Next BAI1
                    ' Syousa slot 0 and slot 1 (next marker) take three values each: K1, AN, and
                    ' an integer stored in HNT.
                    Case "##滑動##"
                        Input(CTtmp, K1)
                        Input(CTtmp, AN)
                        Input(CTtmp, YoNaiNo)
                        Syousa(Kouji_Kisou, 0).K1 = K1
                        Syousa(Kouji_Kisou, 0).AN = AN
                        Syousa(Kouji_Kisou, 0).HNT = YoNaiNo
                    Case "##転倒##"

                        Input(CTtmp, K1)
                        Input(CTtmp, AN)
                        Input(CTtmp, YoNaiNo)
                        Syousa(Kouji_Kisou, 1).K1 = K1
                        Syousa(Kouji_Kisou, 1).AN = AN
                        Syousa(Kouji_Kisou, 1).HNT = YoNaiNo
                    ' Syousa slot 2 takes five values: K1, K2, AN, BB, and the integer HNT.
                    Case "##堤体底面反力##"
                        Input(CTtmp, K1)
                        Input(CTtmp, K2)
                        Input(CTtmp, AN)
                        Input(CTtmp, BB)
                        Input(CTtmp, YoNaiNo)
                        Syousa(Kouji_Kisou, 2).K1 = K1
                        Syousa(Kouji_Kisou, 2).K2 = K2
                        Syousa(Kouji_Kisou, 2).AN = AN
                        Syousa(Kouji_Kisou, 2).BB = BB
                        Syousa(Kouji_Kisou, 2).HNT = YoNaiNo
                    ' Syousa slot 3 has the same five-value layout as slot 2, with an override on
                    ' HNT below.
                    Case "##支持力##"
                        Input(CTtmp, K1)
                        Input(CTtmp, K2)
                        Input(CTtmp, AN)
                        Input(CTtmp, BB)
                        Input(CTtmp, YoNaiNo)
                        Syousa(Kouji_Kisou, 3).K1 = K1
                        Syousa(Kouji_Kisou, 3).K2 = K2
                        Syousa(Kouji_Kisou, 3).AN = AN
                        Syousa(Kouji_Kisou, 3).BB = BB
                        Syousa(Kouji_Kisou, 3).HNT = YoNaiNo
                        ' When both K1 and K2 are effectively zero (under 0.001 in magnitude), HNT
                        ' is forced to 2 whatever the file says. For example, K1 = 0.0004 and K2 =
                        ' 0 give HNT = 2, while K1 = 0.002 keeps the file's value.
                        If Math.Abs(K1) < 0.001 And Math.Abs(K2) < 0.001 Then
                            Syousa(Kouji_Kisou, 3).HNT = 2
                        End If

                    ' Both Bishop markers write Syousa slot 4, and Jo.Kento方法 selects which one
                    ' applies. This marker applies for methods 0 and 2. The four values are always
                    ' read, so the file position advances even when they are discarded. For any
                    ' other method, slot 4 keeps the values from the reset.
                    Case "##Bishop用パラメータ##"
                        Input(CTtmp, K1)
                        Input(CTtmp, K2)
                        Input(CTtmp, BB)
                        Input(CTtmp, EE)
                        If Jo.Kento方法 = (0) Or Jo.Kento方法 = (2) Then

                            Syousa(Kouji_Kisou, 4).K1 = K1
                            Syousa(Kouji_Kisou, 4).K2 = K2
                            Syousa(Kouji_Kisou, 4).BB = BB
                            Syousa(Kouji_Kisou, 4).EE = EE
                        End If

                    ' This variant applies only when Jo.Kento方法 is 1. Because the two markers
                    ' apply to disjoint method values, their order in the file does not matter.
                    Case "##Bishop用パラメータ部分係数##"
                        Input(CTtmp, K1)
                        Input(CTtmp, K2)
                        Input(CTtmp, BB)
                        Input(CTtmp, EE)
                        If Jo.Kento方法 = (1) Then

                            Syousa(Kouji_Kisou, 4).K1 = K1
                            Syousa(Kouji_Kisou, 4).K2 = K2
                            Syousa(Kouji_Kisou, 4).BB = BB
                            Syousa(Kouji_Kisou, 4).EE = EE
                        End If

                    ' The 合力 markers each read exactly four values into PP(row, slot).PP(0..3).
                    ' The slot numbers are the same ones the PZY sections use: 0 to 3, 5, 7 to 21.
                    ' Nothing here writes PP slots 4 or 6.
                    Case "##合力自重##"
                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 0).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力浮力##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 1).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力慣性力##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 2).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力主働土圧##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 3).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力受働土圧##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 5).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力波圧##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 7).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力揚圧力##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 8).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力静水圧##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 9).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力動水圧##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 10).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他集中１##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 11).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他集中２##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 12).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他集中３##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 13).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他集中４##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 14).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他集中５##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 15).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他分布H１##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 16).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他分布H２##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 17).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他分布H３##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 18).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他分布V１##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 19).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他分布V２##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 20).PP(BAI1) = K1
                        Next BAI1
                    Case "##合力他分布V３##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 21).PP(BAI1) = K1
                        Next BAI1
                    ' The totals go to PP slot 40. Element 1 of this slot is compared with slot 5
                    ' in the check after the loop.
                    Case "##合力計##"

                        For BAI1 = 0 To 3
                            Input(CTtmp, K1)
                            PP(Kouji_Kisou, 40).PP(BAI1) = K1
                        Next BAI1
                    ' This marker is matched but has no body. Reading does not stop, and the loop
                    ' continues to end of file.
                    Case "##強制終了##"

                End Select
            Catch ex As InvalidCastException
                ' Only the marker line is recorded. The values already stored by this branch stay,
                ' and the rest of the section is not read in this pass. The following lines are
                ' then handled as markers or ignored.
                ErrStr = ErrStr & kk & vbCrLf
            Catch ex As Exception
                ' The file is closed before rethrowing so the file number is released. The caller
                ' receives the original exception with its stack intact.
                FileClose({CTtmp})
                Throw
            End Try
        Loop
        ' All failed markers are reported together in one message after the whole file has been
        ' read. The function still returns 0.
        If ErrStr <> "" Then
            MsgBox(ErrStr & vbCrLf & "で非数値を読み込みました" & vbCrLf & "データを確認してください！", MsgBoxStyle.Critical, "読み込みエラー！")
        End If
        ' Closes the file on the normal path. The early returns and the rethrow close it
        ' themselves.
        FileClose({CTtmp})
        Dim KentouNum As Integer
        ' The check runs only when Jo.KisoPtn is 0 and covers rows 0 to 9. A row is checked only
        ' if its Kento entry is switched on (Sw not 0) and Kento(n).P(5) is nonzero.
        If Jo.KisoPtn = 0 Then
            For KentouNum = 0 To 9
                If Kento(KentouNum).Sw <> 0 Then
                    If Kento(KentouNum).P(5) <> 0 Then
                        ' The check compares element 1 of PP slot 5 against element 1 of the
                        ' slot-40 total, with a 1e-7 tolerance to ignore rounding. For example,
                        ' 12.0 against 11.9 adds a line for case No n+1. The message converts the
                        ' 0-based row to the file's 1-based numbering.
                        If PP(KentouNum, 5).PP(1) > PP(KentouNum, 40).PP(1) + 0.0000001 Then
                            Dim p1 As Double = PP(KentouNum, 5).PP(1)
                            Dim p2 As Double = PP(KentouNum, 40).PP(1)
                            KiZaiStr = KiZaiStr & "検討ケースNo" & (KentouNum + 1) & "において、受働土圧の水平力＞受働土圧を除く水平力の合計になりました。" & vbCrLf & vbCrLf
                        End If
                    End If
                End If
            Next
        End If
        ' Warnings for all cases are shown together in a single dialog. They do not change the
        ' return value.
        If KiZaiStr <> "" Then
            KiZaiStr = KiZaiStr & "データ及び帳票をご確認ください！" & vbCrLf & vbCrLf
            MsgBox(KiZaiStr & vbCrLf, MsgBoxStyle.Exclamation, "注意")
        End If
        ' Reaching here means the file was read to the end. Parse failures and warnings, if any,
        ' have already been shown to the user.
        Return 0

    End Function


End Module
