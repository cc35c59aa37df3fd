' Writes a Shift-JIS text report of M (kN･m) and V (kN) per load term for up to two export slots,
' and compares two text files. Write_IYK_Para_Stream reads the case chosen by each KoYaExport
' slot, the values in KT_Cal.CMMk and KT_Cal.CPVk, and Kui's spacing. It writes the totals back
' into KoYaExport(si).SumM and SumV. Those result arrays must therefore be filled before it runs,
' and anything reading SumM/SumV needs it to have run first.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Text

Partial Module IO

    Function Write_IYK_Para_Stream(ByVal IYKFileName As String)

        ' Label for each load term index j (0 to 26). Indices left unlabelled stay empty, and the
        ' filter below admits only labelled indices.
        Dim strName(26) As String
        For i = 0 To strName.Length - 1
            strName(i) = ""
        Next
        strName(2) = "慣性力"
        strName(3) = "主働土圧"
        strName(5) = "受働土圧"
        strName(7) = "波圧"
        strName(9) = "静水圧"
        strName(10) = "動水圧"
        strName(12) = "他外力集中H①"
        strName(14) = "他外力集中H②"
        strName(16) = "他外力集中H③"
        strName(18) = "他外力集中H④"
        strName(20) = "他外力集中H⑤"
        strName(21) = "他外力分布H①"


        ' Overwrites rather than appends. The file is Shift-JIS.
        Using writer As New StreamWriter(IYKFileName, False, Encoding.GetEncoding("Shift-JIS"))
            ' Both slots use the same layout and differ only in which terms they admit. A slot
            ' whose KNo is negative writes nothing and keeps its earlier SumM/SumV.
            For si = 0 To 1
                Dim ANo = KoYaExport(si).KNo
                If ANo >= 0 Then
                    ' The case number is shown 1-based, so ANo 0 prints as 1.
                    writer.WriteLine("▼検討ケースNo" & ANo + 1 & "【" & Kento(ANo).Name & "】")
                    For rt = 0 To Kui.RetuN - 1
                        writer.WriteLine("断面力" & rt + 1 & "列目")
                        writer.Write("項目")
                        writer.Write(",")
                        writer.Write("M(kN･m)")
                        writer.Write(",")
                        writer.WriteLine("V(kN)")
                        ' The totals cover only the terms written for this rt, so each total line
                        ' equals the sum of the rows above it.
                        Dim sumV As Double = 0
                        Dim sumM As Double = 0
                        For j = 0 To 26
                            ' Wave pressure (7) is written only for slot 0, and inertia (2) and
                            ' hydrodynamic pressure (10) only for slot 1. Terms 12 to 20 are gated
                            ' by flags P(11) to P(15) and term 21 by P(16), not by P(j).
                            If (j = 7 And Kento(ANo).P(7) = 1 And si = 0) Or
                               (j = 10 And Kento(ANo).P(10) = 1 And si = 1) Or
                               (j = 9 And Kento(ANo).P(9) = 1) Or
                               (j = 2 And Kento(ANo).P(2) = 1 And si = 1) Or
                               (j = 3 And Kento(ANo).P(3) = 1) Or
                               (j = 5 And Kento(ANo).P(5) = 1) Or
                               (j = 12 And Kento(ANo).P(11) = 1) Or
                               (j = 14 And Kento(ANo).P(12) = 1) Or
                               (j = 16 And Kento(ANo).P(13) = 1) Or
                               (j = 18 And Kento(ANo).P(14) = 1) Or
                               (j = 20 And Kento(ANo).P(15) = 1) Or
                               (j = 20 And Kento(ANo).P(15) = 1) Or
                               (j = 21 And Kento(ANo).P(16) = 1) Then
                                writer.Write(strName(j))
                                writer.Write(",")
                                writer.Write(KT_Cal.CMMk(ANo, j, rt))
                                writer.Write(",")
                                writer.WriteLine(KT_Cal.CPVk(ANo, j, rt))
                                sumV += KT_Cal.CPVk(ANo, j, rt)
                                sumM += KT_Cal.CMMk(ANo, j, rt)
                            End If
                        Next
                        '■合計（総荷重）
                        writer.Write("合計(" & Kui.FnlJyudanKankaku & "mあたり)")
                        writer.Write(",")
                        writer.Write(sumM)
                        writer.Write(",")
                        writer.WriteLine(sumV)
                        '■合計（単位杭長あたり）
                        writer.Write("合計(mあたり)")
                        writer.Write(",")
                        ' The per-metre line divides by Kui.FnlJyudanKankaku and formats to three
                        ' decimals, while the line above prints the raw Double. For example, sumM
                        ' 12 over 2.5 prints 4.800.
                        writer.Write(Format$(sumM / Kui.FnlJyudanKankaku, "0.000"))
                        writer.Write(",")
                        writer.WriteLine(Format$(sumV / Kui.FnlJyudanKankaku, "0.000"))

                        ' Stored per slot and rt as unscaled totals, not per-metre values.
                        KoYaExport(si).SumM(rt) = sumM
                        KoYaExport(si).SumV(rt) = sumV
                    Next
                End If
            Next
        End Using
        ' No return type is declared, so under Option Strict Off it returns Object. The value is
        ' always 0.
        Return 0
    End Function

    ''' <summary>
    ''' Returns 1 when the decoded texts of the two files differ and 0 when they match. Both files
    ''' are read whole with FileIOEncoding, so the comparison is of text, not bytes.
    ''' </summary>
    Function File比較(ByVal FNameA As String, FNameB As String) As Integer
        Dim rtn As Integer = 0
        Dim tx1 As String
        Using reader As New System.IO.StreamReader(FNameA, FileIOEncoding())
            tx1 = reader.ReadToEnd()
        End Using
        Dim tx2 As String
        Using reader As New System.IO.StreamReader(FNameB, FileIOEncoding())
            tx2 = reader.ReadToEnd()
        End Using
        If tx1 <> tx2 Then
            rtn = 1
        End If
        Return rtn
    End Function

End Module
