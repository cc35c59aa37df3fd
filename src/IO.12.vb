Imports System.IO
Imports System.Text

Partial Module IO
    ''' <summary>
    ''' Writes the whole design-data file in one pass: header values, the load-combination table,
    ''' loads per direction, then support actions. The file is created or overwritten in Shift-JIS.
    ''' Lines are "value,label" pairs or comma-separated rows, and each count line states how many
    ''' rows follow it.
    ''' </summary>
    Function Write_IYK_Stream(ByVal IYKFileName As String)
        ' The No variables are integer scratch slots shared by every section below. A block
        ' assigns the ones it writes just before writing them: No2 is usually the load-kind code,
        ' No4 the distributed count, No5 or No1 the concentrated count, and No3 or No8 a case or
        ' KNO index. Their meaning changes from block to block, so read each block's own
        ' assignments rather than carrying a meaning over from the block above.
        Dim No0 As Integer, No1 As Integer, No2 As Integer, No3 As Integer, No4 As Integer, No5 As Integer
        Dim No6 As Integer, No7 As Integer, No8 As Integer
        ' These Doubles are reused as row fields throughout. In distributed rows ta, daku, sokut
        ' and Haba2 usually hold start position, start value, end position and end value. In
        ' concentrated rows the order differs per section: for example daku is the position and
        ' sokut the force in the vertical blocks. HAkid often holds a moment while a resultant
        ' position is derived. kazu1, kazu2 and LAkio appear only in the support-action lines.
        Dim Ta As Double, daku As Double, sokut As Double, Haba1 As Double, Haba2 As Double
        Dim Tobi As Double, Tobi1 As Double, Tobi2 As Double, kazu1 As Double, kazu2 As Double
        Dim HAkid As Double, LAkio As Double, LAkid As Double
        ' Each perpendicular distributed block records one maximum here, and the matching
        ' parallel-direction block later writes it as a single uniform strip. This ties the order
        ' of the two sections: the perpendicular blocks must run first. Goukei is used only in the
        ' parallel section, where it sums the concentrated horizontal forces of one case.
        Dim Max波海 As Double, Max波陸 As Double, Max静常 As Double, Max静地 As Double
        Dim Max主常 As Double, Max主地 As Double, Max受常 As Double, Max受地 As Double, Goukei As Double
        ' For case I, KNO(I) is the index used into Kento, Ha, PZY, PP, PEtc集中, PEtc分布V and
        ' KT_Cal. Every block below picks its case and then reads all of those tables with the
        ' same index.
        Dim KNO(2) As Integer
        '------------------------------------------------------------------------------------------------------------
        'データセット
        '------------------------------------------------------------------------------------------------------------
        For I = 0 To KNO.Length - 1
            ' A negative KNO marks an absent case. The labels written below tie KNO(0) to 常時/永続
            ' and KNO(1) to 地震時. KNO(2) is read but skipped by the combination loop.
            KNO(I) = KoYaExport(I).KNo
        Next
        ' Zansa(I) is −1 for the case whose Kento entry has Hou = 1, and 1 otherwise, including
        ' when KNO(I) is negative. Many horizontal intensities below are multiplied by it; the
        ' wave, inertia, vertical and support values are not.
        Dim Zansa(1) As Integer
        ' Only cases 0 and 1 get a sign. No load or action block below reads case 2.
        For I = 0 To 1
            Zansa(I) = 1
            ' AndAlso keeps Kento from being indexed with a negative KNO.
            If KNO(I) >= 0 AndAlso Kento(KNO(I)).Hou = 1 Then
                Zansa(I) = -1
            End If
        Next
        '------------------------------------------------------------------------------------------------------------
        '荷重の組合せ
        '------------------------------------------------------------------------------------------------------------
        Dim HW(17, 3, 2) As Object
        ' HW is an Object array, so every cell must first hold a boxed 0. TextWriter.Write(Object)
        ' writes nothing for Nothing, and the combination rows would then get empty fields between
        ' the commas. The first index is the load slot, 0 to 17, giving 18 values per row. The
        ' second index picks the output block: 0 is perpendicular horizontal, 1 perpendicular
        ' vertical, 2 parallel horizontal, 3 parallel vertical, matching the four header lines
        ' written later. The third index is the case 0 or 1; index 2 is never set.
        For I = 0 To HW.GetLength(0) - 1
            For j = 0 To HW.GetLength(1) - 1
                For K = 0 To HW.GetLength(2) - 1
                    HW(I, j, K) = 0
                Next
            Next
        Next
        ' i8 starts at 0 and becomes 1 only in the first combination block of the output.
        Dim i0 As Integer, i1 As Integer, i2 As Integer, i8 As Integer
        ' i0 and i1 name the horizontal and vertical slot that the current flag marks. Each flag
        ' test overwrites them, so after the loop they hold no meaning. In the output pass i0
        ' becomes a field counter and i2 only counts filler rows.
        i0 = 0
        i1 = 0
        i2 = 0
        ' In the perpendicular blocks 対象 selects case 0 or 1, and No3 = KNO(対象). In several
        ' parallel-direction blocks the roles swap: 対象 holds the KNO value and No8 the case, or
        ' the other way round. Check each block before reusing either variable.
        Dim 対象 As Integer
        ' i6 and i7 hold, per case, the number of concentrated loads with a horizontal (P(1)) or
        ' vertical (P(0)) value above 0.0001. They are written later as counts.
        Dim i6(1) As Integer, i7(1) As Integer
        ' Cells for a case are set only when that case's KNO is non-negative. Every output block
        ' gated by an HW flag can therefore index Kento, PZY and PP with that KNO without
        ' checking.
        For I = 0 To 2
            ' In column 0 the slots map to output blocks as follows: 0 sea-side wave (plus
            ' land-side through i8), 1 dynamic water, 2 and 3 hydrostatic, 4 inertia, 5 and 6
            ' active earth, 8 and 9 passive earth, 10 and 11 concentrated other loads, 12 and 13
            ' distributed other loads. In column 1 the slots are: 0 self-weight, 1 and 2 buoyancy,
            ' 3 uplift, 4 and 5 active V, 6 and 7 passive V, 8 and 9 concentrated V, 10 and 11
            ' distributed V.
            If KNO(I) >= 0 AndAlso I <> 2 Then
                '永続
                If Kento(KNO(I)).P(7) = 1 And I = 0 Then
                    i0 = 0
                    i1 = 12
                    ' Each horizontal load marks its slot in column 0. It also marks vertical slot
                    ' 12 (case 0) or 13 (case 1) in column 1. Column 2 follows column 0 only when
                    ' Jo.KisoPtn = 1.
                    HW(i0, 0, I) = 1
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i0, 2, I) = 1
                    End If
                    ' Slots 12 and 13 of the vertical columns appear only in the combination rows.
                    ' The vertical counts stop at 11, so no load block is written for them, and
                    ' column 3 keeps 0 there.
                    HW(i1, 3, I) = 0
                End If
                ' Only case 1 reaches this branch. It marks horizontal slot 1, which the output
                ' writes as the dynamic-water block with code 2 or 3, together with vertical slot
                ' 13.
                If I = 1 And Kento(KNO(I)).P(10) = 1 Then   '浮きﾌﾞ-ｲﾝｸﾞ
                    i0 = 1
                    i1 = 13
                    HW(i0, 0, I) = 1
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i0, 2, I) = 1
                    End If
                    HW(i1, 3, I) = 0
                End If
                '水浮く雨水
                If Kento(KNO(I)).P(9) = 1 Then
                    If I = 0 Then
                        i0 = 2
                        i1 = 12
                    Else
                        i0 = 3
                        i1 = 13
                    End If
                    HW(i0, 0, I) = 1
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i0, 2, I) = 1
                    End If
                    HW(i1, 3, I) = 0
                End If
                '浮力
                If I = 1 And Kento(KNO(I)).P(2) = 1 Then   '地震
                    i0 = 4
                    i1 = 13
                    HW(i0, 0, I) = 1
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i0, 2, I) = 1
                    End If
                    HW(i1, 3, I) = 0
                End If
                '上載荷重
                If Kento(KNO(I)).P(3) = 1 Then
                    If I = 0 Then
                        i0 = 5
                        i1 = 12
                    Else
                        i0 = 6
                        i1 = 13
                    End If
                    HW(i0, 0, I) = 1
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i0, 2, I) = 1
                    End If
                    HW(i1, 3, I) = 0
                End If
                '載荷重
                If Kento(KNO(I)).P(5) = 1 Then
                    If I = 0 Then
                        i0 = 8
                        i1 = 12
                    Else
                        i0 = 9
                        i1 = 13
                    End If
                    HW(i0, 0, I) = 1
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i0, 2, I) = 1
                    End If
                    HW(i1, 3, I) = 0
                End If
                '外力
                If Kento(KNO(I)).P(11) = 1 Or Kento(KNO(I)).P(12) = 1 Or Kento(KNO(I)).P(13) = 1 Or Kento(KNO(I)).P(14) = 1 Or Kento(KNO(I)).P(15) = 1 Then
                    ' Each case has its own i6 cell, and the count starts at 0 here. Case 1
                    ' therefore never adds to the count of case 0.
                    i6(I) = 0
                    ' The same filter is repeated where the concentrated horizontal loads are
                    ' written: flag P(j + 11) non-zero and |P(1)| above 0.0001. i6 is written
                    ' there as 集中荷重作用数, so both filters must stay identical or the count and the
                    ' rows disagree.
                    For j = 0 To 4
                        If Kento(KNO(I)).P(j + 11) <> 0 Then
                            If Math.Abs(PEtc集中(KNO(I), j).P(1)) > 0.0001 Then
                                i6(I) += 1
                            End If
                        End If
                    Next
                    ' A flagged case can still set no slot. If every selected load has |P(1)| of
                    ' 0.0001 or less, i6 stays 0 and no horizontal block is written. For example,
                    ' P(11) = 1 with P(1) = 0 gives i6 = 0.
                    If i6(I) > 0 Then
                        If I = 0 Then
                            i0 = 10
                            i1 = 12
                        Else
                            i0 = 11
                            i1 = 13
                        End If
                        HW(i0, 0, I) = 1
                        HW(i1, 1, I) = 1
                        If Jo.KisoPtn = 1 Then
                            HW(i0, 2, I) = 1
                        End If
                        HW(i1, 3, I) = 0
                    End If
                End If
                '外力ﾚﾍﾞﾙ低い必要天端高
                If Kento(KNO(I)).P(16) = 1 Then
                    If I = 0 Then
                        i0 = 12
                        i1 = 12
                    Else
                        i0 = 13
                        i1 = 13
                    End If
                    HW(i0, 0, I) = 1
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i0, 2, I) = 1
                    End If
                    HW(i1, 3, I) = 0
                End If
                '静水圧
                If Kento(KNO(I)).P(0) = 1 Then
                    i1 = 0
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i1, 3, I) = 1
                    End If
                End If
                '動水圧
                If I = 0 And Kento(KNO(I)).P(1) = 1 Then
                    i1 = 1
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i1, 3, I) = 1
                    End If
                End If
                If I = 1 And Kento(KNO(I)).P(1) = 1 Then   '地震
                    i1 = 2
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i1, 3, I) = 1
                    End If
                End If
                '慣性力
                If I = 0 And Kento(KNO(I)).P(8) = 1 Then
                    i1 = 3
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i1, 3, I) = 1
                    End If
                End If
                '主働土圧
                If Kento(KNO(I)).P(3) = 1 And Kento(KNO(I)).P(4) = 1 Then
                    If I = 0 Then
                        i1 = 4
                    Else
                        i1 = 5
                    End If
                    HW(i1, 1, I) = 1
                End If
                '受働土圧
                If Kento(KNO(I)).P(5) = 1 And Kento(KNO(I)).P(6) = 1 Then
                    If I = 0 Then
                        i1 = 6
                    Else
                        i1 = 7
                    End If
                    HW(i1, 1, I) = 1
                End If
                '外力
                If Kento(KNO(I)).P(11) = 1 Or Kento(KNO(I)).P(12) = 1 Or Kento(KNO(I)).P(13) = 1 Or Kento(KNO(I)).P(14) = 1 Or Kento(KNO(I)).P(15) = 1 Then
                    ' This loop uses the same flag test as i6 but checks P(0). A case whose loads
                    ' have horizontal force but no vertical force above 0.0001 gets i7 = 0 and
                    ' sets no vertical slot, even when i6 is positive.
                    i7(I) = 0
                    ' Same rule as for i6, but on P(0). i7 becomes the 集中荷重作用数 of the vertical
                    ' concentrated blocks, and their write loops use this exact filter.
                    For j = 0 To 4
                        If Kento(KNO(I)).P(j + 11) <> 0 Then
                            If Math.Abs(PEtc集中(KNO(I), j).P(0)) > 0.0001 Then
                                i7(I) += 1
                            End If
                        End If
                    Next
                    If i7(I) > 0 Then
                        If I = 0 Then
                            i1 = 8
                        Else
                            i1 = 9
                        End If
                        HW(i1, 1, I) = 1
                        If Jo.KisoPtn = 1 Then
                            HW(i1, 3, I) = 1
                        End If
                    End If
                End If
                '砂村式波力
                If Kento(KNO(I)).P(19) = 1 Then
                    If I = 0 Then
                        i1 = 10
                    Else
                        i1 = 11
                    End If
                    HW(i1, 1, I) = 1
                    If Jo.KisoPtn = 1 Then
                        HW(i1, 3, I) = 1
                    End If
                End If
            End If
        Next I
        '*************************************************************************************************
        'ﾃﾞｰﾀ作成
        '--------------------------------------------------------------------------------------------
        Using sw As New StreamWriter(IYKFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Dim I As Integer

            ' Every header line puts the value first and the label last, separated by one comma.
            ' GName is written as it stands, without quoting.
            sw.Write(Jo.GName)
            sw.Write(",")
            sw.WriteLine("業務名称")
            ' The structure-kind field is the fixed code 7.
            No0 = 7
            sw.Write(No0)
            sw.Write(",")
            sw.WriteLine("構造物の種類")
            ' The design-method line holds Jo.Kento方法, then the seven fixed values 1,1,1,1,1,0,0,
            ' then the label: eight values in all before the label.
            No0 = Jo.Kento方法
            No1 = 1
            No2 = 1
            No3 = 1
            No4 = 1
            No5 = 1
            No6 = 0
            No7 = 0
            sw.Write(No0)
            sw.Write(",")
            sw.Write(No1)
            sw.Write(",")
            sw.Write(No2)
            sw.Write(",")
            sw.Write(No3)
            sw.Write(",")
            sw.Write(No4)
            sw.Write(",")
            sw.Write(No5)
            sw.Write(",")
            sw.Write(No6)
            sw.Write(",")
            sw.Write(No7)
            sw.Write(",")
            sw.WriteLine("設計方法")
            ' The flags after the first are 1 only when Jo.KisoPtn = 1; the parallel-direction
            ' columns of HW are filled under the same condition.
            No0 = 1
            If Jo.KisoPtn = 1 Then
                No1 = 1
                No2 = 1
                No3 = 1
            Else
                No1 = 0
                No2 = 0
                No3 = 0
            End If
            sw.Write(No0)
            sw.Write(",")
            sw.Write(No1)
            sw.Write(",")
            sw.Write(No2)
            sw.Write(",")
            sw.Write(No3)
            sw.Write(",")
            sw.WriteLine("検討法方向")
            If Jo.KisoPtn = 1 Then
                ' JyudanKankaku 3.0 gives 6.0. Tobi is also the strip length of every
                ' parallel-direction distributed load, so it must keep this value until the
                ' support-action section resets it.
                Tobi = Kui.JyudanKankaku * 2
            Else
                Tobi = 1
            End If
            sw.Write(Tobi)
            sw.Write(",")
            sw.WriteLine("延長(m)")
            ' TeimenB is also the divisor that turns vertical resultants into parallel-direction
            ' intensities. It is also the position given to passive-V loads under the shift
            ' condition.
            sw.Write(TeimenB)
            sw.Write(",")
            sw.WriteLine("幅(m)")
            ' The front top elevation adds Kui.BanatuForFrameValue when BanatuForFrameSw is
            ' non-zero. The back-face field below takes TenbaLv alone.
            If Kui.BanatuForFrameSw = 0 Then
                Ta = TenbaLv
            Else
                Ta = TenbaLv + Kui.BanatuForFrameValue
            End If
            sw.Write(Ta)
            sw.Write(",")
            sw.WriteLine("上部工天端高  前面")
            sw.Write(TenbaLv)
            sw.Write(",")
            sw.WriteLine("上部工天端幅  背面")
            ' TeimenLv is subtracted from every horizontal-load elevation below. Those elevations
            ' are therefore measured from the value written on this line.
            sw.Write(TeimenLv)
            sw.Write(",")
            sw.WriteLine("上部工下端高")
            ' Two fixed zero dimensions follow.
            Ta = 0.0
            sw.Write(Ta)
            sw.Write(",")
            sw.WriteLine("上部工寸法１")
            Ta = 0.0
            sw.Write(Ta)
            sw.Write(",")
            sw.WriteLine("上部工寸法２")
            ' The parallel spacing is 0 unless Jo.KisoPtn = 1.
            If Jo.KisoPtn = 1 Then
                sokut = Kui.JyudanKankaku
            Else
                sokut = 0
            End If
            sw.Write(sokut)
            sw.Write(",")
            sw.WriteLine("法線平行方向杭間隔")
            sw.Write(TeimenLv)
            sw.Write(",")
            sw.WriteLine("矢板天端高(上部工設置高)")
            ' The perpendicular count is Kui.RetuN, and exactly RetuN position lines follow it.
            ' The parallel count, 2 or 0, has no lines of its own.
            No0 = Kui.RetuN
            If Jo.KisoPtn = 1 Then
                No1 = 2 '本棚は２列
            Else
                No1 = 0
            End If
            sw.Write(No0)
            sw.Write(",")
            sw.Write(No1)
            sw.Write(",")
            sw.WriteLine("法線直角方向杭本数＆法線平行方向杭本数")
            ' The running sum starts at 0, so the first written position is the first spacing
            ' itself, not 0.
            Haba2 = 0.0
            ' Writes one cumulative position per row. With KisoPtn = 1 the spacings add up: 0.5,
            ' 2.0, 2.0 give 0.5, 2.5, 4.5. Otherwise Yaita.Umitankyori is added each time: 1.2
            ' gives 1.2, 2.4 and so on. i0 is reused here because HW is already filled.
            For i0 = 0 To Kui.RetuN - 1
                If Jo.KisoPtn = 1 Then
                    Haba2 = Haba2 + Kui.KuiKankaku(i0)
                Else
                    Haba2 = Haba2 + Yaita.Umitankyori
                End If
                sw.WriteLine(Haba2)
            Next
            ' The combination section has four blocks, one per second HW index in order 0 to 3.
            ' Each block opens with its label line and is followed by exactly ten rows.
            sw.WriteLine("荷重の組合せ")
            sw.WriteLine("法線直角方向－水平")
            ' 18 values per row; a comma follows each of the first 17 and the 18th ends the line.
            For i0 = 0 To 17
                If i0 < 17 Then
                    sw.Write(HW(i0, 0, 0))
                    sw.Write(",")
                Else
                    sw.WriteLine(HW(i0, 0, 0))
                End If
            Next
            ' The case-1 row is always written as it is. Only the later repeat of the case-0 row
            ' depends on the wave test.
            For i0 = 0 To 17
                If i0 < 17 Then
                    sw.Write(HW(i0, 0, 1))
                    sw.Write(",")
                Else
                    sw.WriteLine(HW(i0, 0, 1))
                End If
            Next
            ' The loop variable only sets the count: 4 zero rows here and 3 in the 2 To 4 loop
            ' below. Each direction block is 10 rows of 18 values: case 0, case 1, four zero rows,
            ' the conditional case-0 row, then three zero rows.
            For i2 = 3 To 6
                ' No0 holds the 0 written into every field of these filler rows.
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next i0
            Next i2
            If KNO(0) >= 0 Then
                ' VB's And binds tighter than Or, so this reads P(7) = 0 Or (P(7) = 1 And Siki is
                ' 0, 1, 2 or 8). When it fails, the case-0 row is replaced by zeros and i8 becomes
                ' 1. That later enables the land-side wave block (PZY index 39) and adds one to
                ' both horizontal load counts.
                If Kento(KNO(0)).P(7) = 0 Or Kento(KNO(0)).P(7) = 1 And (Ha(KNO(0)).Siki = 0 Or Ha(KNO(0)).Siki = 1 Or _
                    Ha(KNO(0)).Siki = 2 Or Ha(KNO(0)).Siki = 8) Then
                    For i0 = 0 To 17
                        If i0 < 17 Then
                            sw.Write(HW(i0, 0, 0))
                            sw.Write(",")
                        Else
                            sw.WriteLine(HW(i0, 0, 0))
                        End If
                    Next
                Else
                    ' i8 is set inside the output pass. This block must therefore stay ahead of
                    ' the perpendicular load count and of both land-side wave blocks, which all
                    ' read i8. For example, P(7) = 1 with Siki 5 ends up here.
                    i8 = 1
                    No0 = 0
                    For i0 = 0 To 17
                        If i0 < 17 Then
                            sw.Write(No0)
                            sw.Write(",")
                        Else
                            sw.WriteLine(No0)
                        End If
                    Next
                End If
            Else
                ' With no case 0 the repeat row is all zeros, and i8 stays 0 for the rest of the
                ' file.
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next
            End If
            For i2 = 2 To 4
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next i0
            Next i2
            ' The vertical, parallel-horizontal and parallel-vertical blocks repeat the same
            ' ten-row layout, reading HW columns 1, 2 and 3 in turn.
            sw.WriteLine("法線直角方向－鉛直")
            For i0 = 0 To 17
                If i0 < 17 Then
                    sw.Write(HW(i0, 1, 0))
                    sw.Write(",")
                Else
                    sw.WriteLine(HW(i0, 1, 0))
                End If
            Next
            For i0 = 0 To 17
                If i0 < 17 Then
                    sw.Write(HW(i0, 1, 1))
                    sw.Write(",")
                Else
                    sw.WriteLine(HW(i0, 1, 1))
                End If
            Next
            For i2 = 3 To 6
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next i0
            Next i2
            If KNO(0) >= 0 Then
                ' Same test as in the horizontal block, but i8 is set only there; here it already
                ' holds its final value.
                If Kento(KNO(0)).P(7) = 0 Or Kento(KNO(0)).P(7) = 1 And (Ha(KNO(0)).Siki = 0 Or Ha(KNO(0)).Siki = 1 Or _
                    Ha(KNO(0)).Siki = 2 Or Ha(KNO(0)).Siki = 8) Then
                    For i0 = 0 To 17
                        If i0 < 17 Then
                            sw.Write(HW(i0, 1, 0))
                            sw.Write(",")
                        Else
                            sw.WriteLine(HW(i0, 1, 0))
                        End If
                    Next
                Else
                    No0 = 0
                    For i0 = 0 To 17
                        If i0 < 17 Then
                            sw.Write(No0)
                            sw.Write(",")
                        Else
                            sw.WriteLine(No0)
                        End If
                    Next
                End If
            Else
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next
            End If
            For i2 = 2 To 4
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next i0
            Next i2
            ' Column 2 is filled only when Jo.KisoPtn = 1. Otherwise every row of this block is
            ' zeros.
            sw.WriteLine("法線平行方向－水平")
            For i0 = 0 To 17
                If i0 < 17 Then
                    sw.Write(HW(i0, 2, 0))
                    sw.Write(",")
                Else
                    sw.WriteLine(HW(i0, 2, 0))
                End If
            Next
            For i0 = 0 To 17
                If i0 < 17 Then
                    sw.Write(HW(i0, 2, 1))
                    sw.Write(",")
                Else
                    sw.WriteLine(HW(i0, 2, 1))
                End If
            Next
            For i2 = 3 To 6
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next i0
            Next i2
            If KNO(0) >= 0 Then
                If Kento(KNO(0)).P(7) = 0 Or Kento(KNO(0)).P(7) = 1 And (Ha(KNO(0)).Siki = 0 Or Ha(KNO(0)).Siki = 1 Or _
                    Ha(KNO(0)).Siki = 2 Or Ha(KNO(0)).Siki = 8) Then
                    For i0 = 0 To 17
                        If i0 < 17 Then
                            sw.Write(HW(i0, 2, 0))
                            sw.Write(",")
                        Else
                            sw.WriteLine(HW(i0, 2, 0))
                        End If
                    Next
                Else
                    No0 = 0
                    For i0 = 0 To 17
                        If i0 < 17 Then
                            sw.Write(No0)
                            sw.Write(",")
                        Else
                            sw.WriteLine(No0)
                        End If
                    Next
                End If
            Else
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next
            End If
            For i2 = 2 To 4
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next i0
            Next i2
            ' Column 3 is set only for slots whose flags copy into it under Jo.KisoPtn = 1. Slots
            ' 12 and 13 here are always 0.
            sw.WriteLine("法線平行方向－鉛直")
            For i0 = 0 To 17
                If i0 < 17 Then
                    sw.Write(HW(i0, 3, 0))
                    sw.Write(",")
                Else
                    sw.WriteLine(HW(i0, 3, 0))
                End If
            Next
            For i0 = 0 To 17
                If i0 < 17 Then
                    sw.Write(HW(i0, 3, 1))
                    sw.Write(",")
                Else
                    sw.WriteLine(HW(i0, 3, 1))
                End If
            Next
            For i2 = 3 To 6
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next i0
            Next i2
            If KNO(0) >= 0 Then
                If Kento(KNO(0)).P(7) = 0 Or Kento(KNO(0)).P(7) = 1 And (Ha(KNO(0)).Siki = 0 Or Ha(KNO(0)).Siki = 1 Or _
                    Ha(KNO(0)).Siki = 2 Or Ha(KNO(0)).Siki = 8) Then
                    For i0 = 0 To 17
                        If i0 < 17 Then
                            sw.Write(HW(i0, 3, 0))
                            sw.Write(",")
                        Else
                            sw.WriteLine(HW(i0, 3, 0))
                        End If
                    Next
                Else
                    No0 = 0
                    For i0 = 0 To 17
                        If i0 < 17 Then
                            sw.Write(No0)
                            sw.Write(",")
                        Else
                            sw.WriteLine(No0)
                        End If
                    Next
                End If
            Else
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next
            End If
            For i2 = 2 To 4
                No0 = 0
                For i0 = 0 To 17
                    If i0 < 17 Then
                        sw.Write(No0)
                        sw.Write(",")
                    Else
                        sw.WriteLine(No0)
                    End If
                Next i0
            Next i2
            ' Each load block below starts with "code,label". A distributed count and its rows
            ' follow, then a concentrated count and its rows, so a reader can size every block
            ' from its two count lines.
            sw.WriteLine("各種荷重")
            sw.WriteLine("法線直角方向")
            sw.WriteLine("水平方向")
            ' The seismic method is fixed at 1.
            No0 = 1
            sw.Write(No0)
            sw.Write(",")
            sw.WriteLine("地震力の算定方法  1:直接入力")
            No0 = 0
            ' This count must equal the number of load blocks written below in the perpendicular
            ' horizontal section. Each slot 0 to 13 is set for only one case in the loop above,
            ' e.g. slot 2 only for case 0 and slot 3 only for case 1. Counting both case columns
            ' therefore counts each written block once. i8 adds one for the land-side wave block.
            ' Slot 7 is never set in column 0.
            For i0 = 0 To 13
                ' HW cells are Objects, so these = comparisons are resolved at run time. A cell
                ' set to 1 compares equal to 1; the boxed 0 does not.
                If HW(i0, 0, 0) = 1 Then No0 = No0 + 1
                If HW(i0, 0, 1) = 1 Then No0 = No0 + 1
            Next
            If i8 = 1 Then No0 = No0 + 1
            sw.WriteLine(No0)

            '波圧－海側
            No1 = 0
            ' Max波海 is filled only while the sea-side block below writes segments, and the
            ' parallel-direction wave block reads it later, so this section must run first. If no
            ' segment is written it stays at −999.999, and the parallel block then writes a count
            ' of 0.
            Max波海 = -999.999
            ' Slot 0 of column 0 is set only for case 0, so KNO(0) is known to be non-negative
            ' inside this block.
            If HW(No1, 0, 0) = 1 Then
                No2 = 0
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("波圧－海側")
                対象 = 0
                No3 = KNO(対象)
                ' KN is the segment count of PZY entry 7. The count written is the number of those
                ' segments with NuriSw = 1: KN 4 with flags 1,0,1,1 writes 3.
                No0 = PZY(No3, 7).KN
                No4 = 0
                For No5 = 0 To No0 - 1
                    If PZY(No3, 7).NuriSw(No5) = 1 Then
                        No4 = No4 + 1
                    End If
                Next
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No4 >= 1 Then
                    ' Rows go from the last segment index down to 0. Only segments with NuriSw = 1
                    ' are written, so the count line above must use the same filter.
                    For No5 = No0 - 1 To 0 Step -1
                        If PZY(No3, 7).NuriSw(No5) = 1 Then
                            ' ta and Ta are one variable, since VB names ignore case; the same
                            ' holds for j and J. Elevations are written relative to TeimenLv, the
                            ' value written as 上部工下端高.
                            ta = Marume.funMarume(PZY(No3, 7).LS(No5) - TeimenLv, 0.001, 0)
                            daku = PZY(No3, 7).PS(No5)
                            sokut = Marume.funMarume(PZY(No3, 7).LU(No5) - TeimenLv, 0.001, 0)
                            Haba2 = PZY(No3, 7).PU(No5)
                            ' This keeps the largest signed end value among the written segments.
                            ' Segments with ends 4,6 and 7,2 leave 7. If every end is negative the
                            ' maximum stays negative, and the parallel block then writes a count
                            ' of 0.
                            If Max波海 < Math.Max(daku, Haba2) Then Max波海 = Math.Max(daku, Haba2)

                            sw.Write(ta)
                            sw.Write(",")

                            sw.Write(daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")

                            sw.WriteLine(Haba2)
                        End If
                    Next

                End If
                ' The wave block has no concentrated part, so its count is 0 and no rows follow.
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            No1 = 0
            ' The start value is 0 rather than −999.999 because the land-side maximum is compared
            ' by magnitude, both here and in the parallel block.
            Max波陸 = 0.0
            '波圧－陸側
            If HW(No1, 0, 0) = 1 And i8 = 1 Then
                No2 = 1
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("波圧－陸側")
                対象 = 0
                No3 = KNO(対象)
                No0 = PZY(No3, 39).KN
                No4 = 0
                For No5 = 0 To No0 - 1
                    If PZY(No3, 39).NuriSw(No5) = 1 Then
                        No4 = No4 + 1
                    End If
                Next
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No4 >= 1 Then
                    For No5 = No0 - 1 To 0 Step -1
                        If PZY(No3, 39).NuriSw(No5) = 1 Then
                            ta = Marume.funMarume(PZY(No3, 39).LS(No5) - TeimenLv, 0.001, 0)
                            daku = PZY(No3, 39).PS(No5)
                            sokut = Marume.funMarume(PZY(No3, 39).LU(No5) - TeimenLv, 0.001, 0)
                            Haba2 = PZY(No3, 39).PU(No5)
                            ' Same rule as the passive maxima: keeps the signed end value with the
                            ' larger magnitude, e.g. PS −3 and PU 2 give −3.
                            If Math.Abs(Max波陸) < Math.Max(Math.Abs(daku), Math.Abs(Haba2)) Then
                                Max波陸 = daku
                                If Math.Abs(daku) < Math.Abs(Haba2) Then Max波陸 = Haba2
                            End If

                            sw.Write(ta)
                            sw.Write(",")

                            sw.Write(daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")

                            sw.WriteLine(Haba2)
                        End If
                    Next

                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' Slot 1 of column 0 is set only for case 1 (flag P(10)), so this block always reads
            ' KNO(1).
            No1 = 1
            '動水圧
            If HW(No1, 0, 1) = 1 Then
                対象 = 1
                No3 = KNO(対象)
                ' The load-kind code depends on Hou: 2 for Hou = 0, otherwise 3. Inertia uses 6
                ' and 7 in the same way.
                If Kento(No3).Hou = 0 Then
                    No2 = 2
                Else
                    No2 = 3
                End If
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("動水圧")
                '        今のところ無いからゼロ
                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                No5 = 0
                ' The resultant is written as one concentrated load at HAkid / sokut, e.g. PP(3)
                ' 50 and PP(1) 20 give 2.5. A force of 0.0001 or less writes a count of 0 and no
                ' row, which also avoids the division.
                sokut = PP(No3, 10).PP(1)
                HAkid = PP(No3, 10).PP(3)
                If Math.Abs(sokut) > 0.0001 Then
                    No5 = 1
                    daku = Marume.funMarume(HAkid / sokut, 0.001, 0)
                End If
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                ' daku is set only when No5 > 0; otherwise it still holds a value from an earlier
                ' block, and the row is skipped.
                If No5 > 0 Then
                    sw.Write(daku)
                    sw.Write(",")

                    ' Zansa flips the force only; the position stays as computed.
                    sw.Write(Zansa(対象) * sokut)
                    sw.Write(",")

                    ' The third field of the concentrated row is fixed at 0.
                    Haba2 = 0.0
                    sw.WriteLine(Haba2)
                End If

            End If
            No1 = 2
            ' If this block writes nothing, −999.999 remains. The parallel block's > 0.0001 test
            ' then writes no strip.
            Max静常 = -999.999
            '静水圧－常時
            If HW(No1, 0, 0) = 1 Then
                No2 = 4
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("静水圧－常時")
                対象 = 0
                No3 = KNO(対象)
                No0 = PZY(No3, 9).KN
                No4 = 0
                For No5 = 0 To No0 - 1
                    If PZY(No3, 9).NuriSw(No5) = 1 Then
                        No4 = No4 + 1
                    End If
                Next
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No4 >= 1 Then
                    For No5 = No0 - 1 To 0 Step -1
                        If PZY(No3, 9).NuriSw(No5) = 1 Then
                            ta = PZY(No3, 9).LS(No5) - TeimenLv
                            daku = PZY(No3, 9).PS(No5)
                            sokut = PZY(No3, 9).LU(No5) - TeimenLv
                            Haba2 = PZY(No3, 9).PU(No5)
                            ' The maximum is taken from raw intensities before Zansa. The parallel
                            ' block multiplies it by the same Zansa, so a Hou = 1 case is flipped
                            ' in both directions alike.
                            If Max静常 < Math.Max(daku, Haba2) Then Max静常 = Math.Max(daku, Haba2)

                            sw.Write(ta)
                            sw.Write(",")

                            ' Zansa flips the intensities of the case whose Hou is 1; the
                            ' elevations are not flipped. These elevations skip funMarume, unlike
                            ' the wave and distributed blocks.
                            sw.Write(Zansa(対象) * daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")

                            sw.WriteLine(Zansa(対象) * Haba2)

                        End If
                    Next

                End If
                ' The hydrostatic block has no concentrated loads.
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            No1 = 3
            Max静地 = -999.999
            '静水圧－地震時
            If HW(No1, 0, 1) = 1 Then
                ' The seismic hydrostatic block is code 5. It reads the same PZY entry 9, but for
                ' case 1.
                No2 = 5
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("静水圧－地震時")
                対象 = 1
                No3 = KNO(対象)
                No0 = PZY(No3, 9).KN
                No4 = 0
                For No5 = 0 To No0 - 1
                    If PZY(No3, 9).NuriSw(No5) = 1 Then
                        No4 = No4 + 1
                    End If
                Next
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No4 >= 1 Then
                    For No5 = No0 - 1 To 0 Step -1
                        If PZY(No3, 9).NuriSw(No5) = 1 Then
                            ta = PZY(No3, 9).LS(No5) - TeimenLv
                            daku = PZY(No3, 9).PS(No5)
                            sokut = PZY(No3, 9).LU(No5) - TeimenLv
                            Haba2 = PZY(No3, 9).PU(No5)
                            If Max静地 < Math.Max(daku, Haba2) Then Max静地 = Math.Max(daku, Haba2)

                            sw.Write(ta)
                            sw.Write(",")

                            sw.Write(Zansa(対象) * daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")

                            sw.WriteLine(Zansa(対象) * Haba2)

                        End If
                    Next

                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' Slot 4 is set only for case 1, so 対象 is fixed at 1.
            No1 = 4
            '慣性力
            If HW(No1, 0, 1) = 1 Then
                対象 = 1
                No3 = KNO(対象)
                If Kento(No3).Hou = 0 Then
                    No2 = 6
                Else
                    No2 = 7
                End If
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("慣性力")
                '        今のところ無いからゼロ
                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ' No5 starts at 0, so a force too small to pass the test writes a count of 0 and
                ' no row.
                No5 = 0
                ' Both values are divided by Kui.FnlJyudanKankaku, so the arm HAkid / sokut is
                ' unchanged. KPH 40, KMH 100 and a spacing of 2 give a force of 20 and an arm of
                ' 2.5.
                sokut = KT_Cal.KPH(No3, 2) / Kui.FnlJyudanKankaku
                HAkid = KT_Cal.KMH(No3, 2) / Kui.FnlJyudanKankaku
                If Math.Abs(sokut) > 0.0001 Then
                    No5 = 1
                    daku = Marume.funMarume(HAkid / sokut, 0.001, 0)
                End If
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                If No5 > 0 Then
                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    Haba2 = 0.0
                    sw.WriteLine(Haba2)
                End If
            End If

            No1 = 5
            ' Like the hydrostatic maximum, this starts at −999.999 and is tested signed in the
            ' parallel block. Ends −2 and −1 would leave −1, and no strip would be written.
            Max主常 = -999.999
            '主働土圧－常時
            If HW(No1, 0, 0) = 1 Then
                No2 = 8
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("主働土圧－常時")
                対象 = 0
                No3 = KNO(対象)
                ' Every segment up to KN is written here, with no NuriSw filter, so the count is
                ' KN itself.
                No0 = PZY(No3, 3).KN
                ' A KN of 0 writes a count of 0, and the test below then skips the rows.
                sw.Write(No0)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No0 >= 1 Then
                    For No5 = No0 - 1 To 0 Step -1
                        ta = PZY(No3, 3).LS(No5) - TeimenLv
                        daku = PZY(No3, 3).PS(No5)
                        sokut = PZY(No3, 3).LU(No5) - TeimenLv
                        Haba2 = PZY(No3, 3).PU(No5)
                        ' The maximum again uses values before Zansa. Segments with ends 3,8 and
                        ' 5,6 leave 8.
                        If Max主常 < Math.Max(daku, Haba2) Then Max主常 = Math.Max(daku, Haba2)

                        sw.Write(ta)
                        sw.Write(",")

                        sw.Write(Zansa(対象) * daku)
                        sw.Write(",")

                        sw.Write(sokut)
                        sw.Write(",")

                        sw.WriteLine(Zansa(対象) * Haba2)
                    Next
                End If

                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            No1 = 6
            ' This is the case-1 form of the block above: code 9, writing every PZY entry-3
            ' segment of KNO(1).
            Max主地 = -999.999
            '主働土圧－地震時
            If HW(No1, 0, 1) = 1 Then
                No2 = 9
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("主働土圧－地震時")
                対象 = 1
                No3 = KNO(対象)
                No0 = PZY(No3, 3).KN
                sw.Write(No0)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No0 >= 1 Then
                    For No5 = No0 - 1 To 0 Step -1
                        ta = PZY(No3, 3).LS(No5) - TeimenLv
                        daku = PZY(No3, 3).PS(No5)
                        sokut = PZY(No3, 3).LU(No5) - TeimenLv
                        Haba2 = PZY(No3, 3).PU(No5)
                        If Max主地 < Math.Max(daku, Haba2) Then Max主地 = Math.Max(daku, Haba2)

                        sw.Write(ta)
                        sw.Write(",")

                        sw.Write(Zansa(対象) * daku)
                        sw.Write(",")

                        sw.Write(sokut)
                        sw.Write(",")

                        sw.WriteLine(Zansa(対象) * Haba2)
                    Next
                End If

                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            No1 = 8
            ' Starts at 0, not −999.999, because the parallel block tests its magnitude, and the
            ' value keeps its sign after the reversal.
            Max受常 = 0.0
            '受働土圧－常時
            If HW(No1, 0, 0) = 1 Then
                No2 = 11
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("受働土圧－常時")
                対象 = 0
                No3 = KNO(対象)
                ' Passive pressure reads PZY entry 5 and writes all KN segments, with no NuriSw
                ' filter, like the active blocks.
                No0 = PZY(No3, 5).KN
                sw.Write(No0)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No0 >= 1 Then
                    For No5 = No0 - 1 To 0 Step -1
                        ta = PZY(No3, 5).LS(No5) - TeimenLv
                        'ここで正負逆転
                        daku = -1 * PZY(No3, 5).PS(No5)
                        sokut = PZY(No3, 5).LU(No5) - TeimenLv
                        'ここで正負逆転
                        Haba2 = -1 * PZY(No3, 5).PU(No5)
                        ' Keeps the signed value of this segment's larger-magnitude end, e.g. daku
                        ' −3 and Haba2 2 give −3. The test compares the stored value's magnitude with
                        ' magnitudes, and the start value 0 lets any non-zero segment in.
                        If Math.Abs(Max受常) < Math.Max(Math.Abs(daku), Math.Abs(Haba2)) Then
                            Max受常 = daku
                            If Math.Abs(daku) < Math.Abs(Haba2) Then Max受常 = Haba2
                        End If

                        sw.Write(ta)
                        sw.Write(",")

                        ' With Hou = 1, Zansa is −1 and cancels the reversal above. A PS of 5
                        ' becomes −5 in daku and is written as 5.
                        sw.Write(Zansa(対象) * daku)
                        sw.Write(",")

                        sw.Write(sokut)
                        sw.Write(",")

                        sw.WriteLine(Zansa(対象) * Haba2)
                    Next

                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            No1 = 9
            Max受地 = 0.0
            '受働土圧－地震時
            If HW(No1, 0, 1) = 1 Then
                ' This is the case-1 passive block, code 12. The sign reversal and its interplay
                ' with Zansa match the persistent block.
                No2 = 12
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("受働土圧－地震時")
                対象 = 1
                No3 = KNO(対象)
                No0 = PZY(No3, 5).KN
                sw.Write(No0)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No0 >= 1 Then
                    For No5 = No0 - 1 To 0 Step -1
                        ta = PZY(No3, 5).LS(No5) - TeimenLv
                        'ここで正負逆転
                        daku = -1 * PZY(No3, 5).PS(No5)
                        sokut = PZY(No3, 5).LU(No5) - TeimenLv
                        'ここで正負逆転
                        Haba2 = -1 * PZY(No3, 5).PU(No5)
                        If Math.Abs(Max受地) < Math.Max(Math.Abs(daku), Math.Abs(Haba2)) Then
                            Max受地 = daku
                            If Math.Abs(daku) < Math.Abs(Haba2) Then Max受地 = Haba2
                        End If

                        sw.Write(ta)
                        sw.Write(",")

                        sw.Write(Zansa(対象) * daku)
                        sw.Write(",")

                        sw.Write(sokut)
                        sw.Write(",")

                        sw.WriteLine(Zansa(対象) * Haba2)
                    Next

                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            ' Slot 10 is set only when i6(0) > 0, so this block always writes at least one
            ' concentrated row.
            No1 = 10
            '他外力　常時
            If HW(No1, 0, 0) = 1 Then
                No2 = 13
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力集中H・永続")
                対象 = 0
                No3 = KNO(対象)
                ' This block has no distributed part, so that count is 0.
                No0 = 0
                sw.Write(No0)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ' No1 held the slot index. From here it holds the concentrated-load count i6(0),
                ' computed with the same filter as the loop below.
                No1 = i6(0)
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                For I = 0 To 4
                    If Kento(No3).P(I + 11) <> 0 Then
                        If Math.Abs(PEtc集中(No3, I).P(1)) > 0.0001 Then
                            ' Elevation Y(1) is relative to TeimenLv, and the third field is fixed
                            ' at 0.
                            ta = PEtc集中(No3, I).Y(1) - TeimenLv
                            daku = PEtc集中(No3, I).P(1)

                            sw.Write(ta)
                            sw.Write(",")

                            ' Zansa flips only the force; the elevation and the fixed 0 stay as
                            ' they are.
                            sw.Write(Zansa(対象) * daku)
                            sw.Write(",")
                            sokut = 0.0

                            sw.WriteLine(sokut)
                        End If
                    End If
                Next

            End If
            ' This is the case-1 counterpart, code 14, and its count is i6(1).
            No1 = 11
            '他外力 地震
            If HW(No1, 0, 1) = 1 Then
                No2 = 14
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力集中H・地震")
                対象 = 1
                No3 = KNO(1)
                No0 = 0
                sw.Write(No0)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ' The count comes from the combination step and must match the rows this loop
                ' writes with the same filter.
                No1 = i6(1)
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                For I = 0 To 4
                    If Kento(No3).P(I + 11) <> 0 Then
                        If Math.Abs(PEtc集中(No3, I).P(1)) > 0.0001 Then
                            ta = PEtc集中(No3, I).Y(1) - TeimenLv
                            daku = PEtc集中(No3, I).P(1)

                            sw.Write(ta)
                            sw.Write(",")

                            sw.Write(Zansa(対象) * daku)
                            sw.Write(",")

                            sokut = 0.0
                            sw.WriteLine(sokut)

                        End If
                    End If
                Next

            End If
            ' Unlike the wave and pressure blocks, this block records no maximum. The parallel
            ' block rescans PZY entry 16 itself.
            No1 = 12
            '他外力  常時
            If HW(No1, 0, 0) = 1 Then
                No2 = 15
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力分布H①・永続")
                対象 = 0
                No3 = KNO(対象)
                ' Only segments with NuriSw = 1 are counted and written, in reverse index order.
                No0 = PZY(No3, 16).KN
                No4 = 0
                For No5 = 0 To No0 - 1
                    If PZY(No3, 16).NuriSw(No5) = 1 Then
                        No4 = No4 + 1
                    End If
                Next
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No4 >= 1 Then
                    For No5 = No0 - 1 To 0 Step -1
                        If PZY(No3, 16).NuriSw(No5) = 1 Then
                            ' Elevations are rounded and made relative to TeimenLv, as in the wave
                            ' blocks.
                            ta = Marume.funMarume(PZY(No3, 16).LS(No5) - TeimenLv, 0.001, 0)
                            daku = PZY(No3, 16).PS(No5)
                            sokut = Marume.funMarume(PZY(No3, 16).LU(No5) - TeimenLv, 0.001, 0)
                            Haba2 = PZY(No3, 16).PU(No5)
                            sw.Write(ta)
                            sw.Write(",")

                            sw.Write(Zansa(対象) * daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")

                            sw.WriteLine(Zansa(対象) * Haba2)
                        End If
                    Next

                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If

            ' This is the case-1 form, code 16, reading PZY entry 16 of KNO(1).
            No1 = 13
            '他外力 地震
            If HW(No1, 0, 1) = 1 Then
                No2 = 16
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力分布H①・地震")
                対象 = 1
                No3 = KNO(1)
                No0 = PZY(No3, 16).KN
                No4 = 0
                For No5 = 0 To No0 - 1
                    If PZY(No3, 16).NuriSw(No5) = 1 Then
                        No4 = No4 + 1
                    End If
                Next
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                If No4 >= 1 Then
                    For No5 = No0 - 1 To 0 Step -1
                        If PZY(No3, 16).NuriSw(No5) = 1 Then
                            ta = Marume.funMarume(PZY(No3, 16).LS(No5) - TeimenLv, 0.001, 0)
                            daku = PZY(No3, 16).PS(No5)
                            sokut = Marume.funMarume(PZY(No3, 16).LU(No5) - TeimenLv, 0.001, 0)
                            Haba2 = PZY(No3, 16).PU(No5)
                            sw.Write(ta)
                            sw.Write(",")

                            sw.Write(Zansa(対象) * daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")

                            sw.WriteLine(Zansa(対象) * Haba2)
                        End If
                    Next

                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If


            'それではζ鉛直方向
            sw.WriteLine("鉛直方向")
            No0 = 0
            ' Slot 0 is counted once even when both cases are set, because one 自重 block serves
            ' both. Every other slot is set for only one case, so each set cell is one block
            ' written below.
            For i1 = 0 To 11
                If i1 = 0 Then
                    If HW(i1, 1, 0) = 1 Or HW(i1, 1, 1) = 1 Then
                        No0 = No0 + 1
                    End If
                Else
                    If HW(i1, 1, 0) = 1 Then
                        No0 = No0 + 1
                    End If
                    If HW(i1, 1, 1) = 1 Then
                        No0 = No0 + 1
                    End If
                End If
            Next
            sw.WriteLine(No0)

            ' Code 0. One block covers both cases.
            No1 = 0
            If HW(No1, 1, 0) = 1 Or HW(No1, 1, 1) = 1 Then
                No2 = 0
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("自重(合力)")
                ' One 自重 block covers both cases. It reads case 0 when present, otherwise case 1.
                If KNO(0) >= 0 Then
                    No3 = KNO(0)
                Else
                    No3 = KNO(1)
                End If
                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")

                No5 = 0
                ' The position is moment over force, e.g. PP(2) 36 and PP(0) 120 give 0.3. A force
                ' of 0.0001 or less writes no row.
                sokut = PP(No3, 0).PP(0)
                HAkid = PP(No3, 0).PP(2)
                If Math.Abs(sokut) > 0.0001 Then
                    No5 = 1
                    daku = Marume.funMarume(HAkid / sokut, 0.001, 0)
                    ' When Hou = 0, or Hou = 1 with Jo.KisoPtn ≠ 0 and Kui.KPPtn = 1, the arm is
                    ' shifted by the KP offset. KP(0).PA.X 0.5, KP(1).PA.X 3.0 and arm 1.2 give
                    ' 3.7.
                    If Kento(No3).Hou = 0 Or
                        (Kento(No3).Hou = 1 And Jo.KisoPtn <> 0 And Kui.KPPtn = 1) Then
                        daku = KP(1).PA.X + daku - KP(0).PA.X
                    End If

                End If
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                If No5 > 0 Then
                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    ' Haba1 is the fixed third field of the concentrated row.
                    Haba1 = 0.0
                    sw.WriteLine(Haba1)

                End If
            End If
            ' Persistent buoyancy is code 1. It reads PP entry 1 of case 0 and applies the same
            ' arm and KP shift as the self-weight block.
            No1 = 1
            If HW(No1, 1, 0) = 1 Then
                No2 = 1
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("浮力(合力)－常時")
                No3 = KNO(0)

                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                No5 = 0
                sokut = PP(No3, 1).PP(0)
                HAkid = PP(No3, 1).PP(2)
                If Math.Abs(sokut) > 0.0001 Then
                    No5 = 1
                    daku = Marume.funMarume(HAkid / sokut, 0.001, 0)
                    If Kento(No3).Hou = 0 Or
                        (Kento(No3).Hou = 1 And Jo.KisoPtn <> 0 And Kui.KPPtn = 1) Then
                        daku = KP(1).PA.X + daku - KP(0).PA.X
                    End If
                End If
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                If No5 > 0 Then
                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    Haba1 = 0.0
                    sw.WriteLine(Haba1)

                End If
            End If
            ' Seismic buoyancy is code 3. It reads PP entry 1 of case 1 with the same arm rule.
            No1 = 2
            If HW(No1, 1, 1) = 1 Then
                No2 = 3
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("浮力(合力)－地震時")
                No3 = KNO(1)

                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                No5 = 0
                sokut = PP(No3, 1).PP(0)
                HAkid = PP(No3, 1).PP(2)
                If Math.Abs(sokut) > 0.0001 Then
                    No5 = 1
                    daku = Marume.funMarume(HAkid / sokut, 0.001, 0)
                    If Kento(No3).Hou = 0 Or
                        (Kento(No3).Hou = 1 And Jo.KisoPtn <> 0 And Kui.KPPtn = 1) Then
                        daku = KP(1).PA.X + daku - KP(0).PA.X
                    End If

                End If
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                If No5 > 0 Then
                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    Haba1 = 0.0
                    sw.WriteLine(Haba1)

                End If
            End If
            ' Uplift is code 4, written as one distributed row with no concentrated load.
            No1 = 3
            If HW(No1, 1, 0) = 1 Then
                No2 = 4
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("揚圧力")
                No3 = KNO(0)

                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                '*************************************************************************
                'ここは矢板前面⇔背面が逆なので計算方法を変えて出す。
                '*************************************************************************
                daku = PZY(No3, 8).YoZen.X - PZY(No3, 8).YoZen.X
                sokut = PZY(No3, 8).PU(0)
                Haba2 = PZY(No3, 8).YoKou.X - PZY(No3, 8).YoZen.X
                HAkid = PZY(No3, 8).PS(0)
                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")


                sw.Write(Haba2)
                sw.Write(",")

                sw.WriteLine(HAkid)

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' Active-V persistent is code 5. It reads force PP(0) and moment PP(2) of PP entry 3
            ' for case 0.
            No1 = 4
            '主働土圧
            If HW(No1, 1, 0) = 1 Then
                No2 = 5
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("主働土圧V－常時")
                No3 = KNO(0)
                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                No5 = 0
                sokut = PP(No3, 3).PP(0)
                HAkid = PP(No3, 3).PP(2)
                If Math.Abs(sokut) > 0.0001 Then
                    No5 = 1
                    daku = Marume.funMarume(HAkid / sokut, 0.001, 0)
                    If Kento(No3).Hou = 0 Or
                        (Kento(No3).Hou = 1 And Jo.KisoPtn <> 0 And Kui.KPPtn = 1) Then
                        ' The arm's magnitude is subtracted here instead of added: 3.0 − 1.2 − 0.5
                        ' = 1.3 with the same numbers.
                        daku = KP(1).PA.X - Math.Abs(daku) - KP(0).PA.X
                    End If

                End If
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                If No5 > 0 Then
                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    Haba1 = 0.0
                    sw.WriteLine(Haba1)

                End If
            End If
            ' Active-V seismic is code 6. It is the same derivation with KNO(1), including the
            ' subtracted arm.
            No1 = 5
            If HW(No1, 1, 1) = 1 Then
                No2 = 6
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("主働土圧V－地震時")
                No3 = KNO(1)
                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                No5 = 0
                sokut = PP(No3, 3).PP(0)
                HAkid = PP(No3, 3).PP(2)
                If Math.Abs(sokut) > 0.0001 Then
                    No5 = 1
                    daku = Marume.funMarume(HAkid / sokut, 0.001, 0)
                    If Kento(No3).Hou = 0 Or
                        (Kento(No3).Hou = 1 And Jo.KisoPtn <> 0 And Kui.KPPtn = 1) Then
                        daku = KP(1).PA.X - Math.Abs(daku) - KP(0).PA.X
                    End If

                End If
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                If No5 > 0 Then
                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    Haba1 = 0.0
                    sw.WriteLine(Haba1)

                End If
            End If
            ' Passive-V persistent is code 7. It reads the force from PP entry 5 of case 0.
            No1 = 6
            '受働土圧－常時
            If HW(No1, 1, 0) = 1 Then
                No2 = 7
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("受働土圧V－常時")
                No3 = KNO(0)
                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                No5 = 0
                sokut = PP(No3, 5).PP(0)
                HAkid = PP(No3, 5).PP(2)
                ' The moment does not enter this load. The position is 0, or TeimenB under the
                ' same condition as the other vertical blocks.
                HAkid = 0
                ' Only the force decides whether a row is written. A force of 15, for example, is
                ' placed at 0, or at TeimenB 4.0 when the shift condition holds.
                If Math.Abs(sokut) > 0.0001 Then
                    No5 = 1
                    daku = 0
                    If Kento(No3).Hou = 0 Or
                        (Kento(No3).Hou = 1 And Jo.KisoPtn <> 0 And Kui.KPPtn = 1) Then
                        daku = TeimenB
                    End If

                End If
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                If No5 > 0 Then
                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    Haba1 = 0.0
                    sw.WriteLine(Haba1)

                End If
            End If
            ' Passive-V seismic is code 8. It reads PP entry 5 of case 1, and its arm is derived
            ' from the moment.
            No1 = 7
            '受働土圧－地震時
            If HW(No1, 1, 1) = 1 Then
                No2 = 8
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("受働土圧V－地震時")
                No3 = KNO(1)
                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                No5 = 0
                sokut = PP(No3, 5).PP(0)
                HAkid = PP(No3, 5).PP(2)
                If Math.Abs(sokut) > 0.0001 Then
                    No5 = 1
                    daku = Marume.funMarume(HAkid / sokut, 0.001, 0)
                    ' Unlike the other vertical blocks, the Hou ≠ 0 branch here requires
                    ' Jo.KisoPtn ≠ 1 rather than ≠ 0. The position is TeimenB − arm, e.g. 4.0 −
                    ' 1.2 = 2.8.
                    If Kento(No3).Hou = 0 Then
                        daku = TeimenB - daku
                    Else
                        If Jo.KisoPtn <> 1 And Kui.KPPtn = 1 Then
                            daku = TeimenB - daku
                        End If
                    End If

                End If
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                If No5 > 0 Then
                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    Haba1 = 0.0
                    sw.WriteLine(Haba1)

                End If
            End If
            ' The count is i7(0). Each row is position X(0), force P(0) and a fixed 0, written
            ' without Zansa.
            No1 = 8
            '他外力集中－常時
            If HW(No1, 1, 0) = 1 Then
                No2 = 9
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力集中V・永続")
                No3 = KNO(0)
                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ' The count is i7(0), so the loop below must keep the filter used to compute it.
                No5 = i7(0)
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                For I = 0 To 4
                    If Kento(No3).P(I + 11) <> 0 Then
                        If Math.Abs(PEtc集中(No3, I).P(0)) > 0.0001 Then
                            daku = PEtc集中(No3, I).X(0)
                            sokut = PEtc集中(No3, I).P(0)
                            sw.Write(daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")
                            Haba1 = 0
                            sw.WriteLine(Haba1)

                        End If
                    End If
                Next
            End If

            ' This is the case-1 counterpart, code 10, counted by i7(1) with the same filter.
            No1 = 9
            '他外力集中－地震時
            If HW(No1, 1, 1) = 1 Then
                No2 = 10
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力集中V・地震")
                No3 = KNO(1)
                No4 = 0
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                No5 = i7(1)
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
                For I = 0 To 4
                    If Kento(No3).P(I + 11) <> 0 Then
                        If Math.Abs(PEtc集中(No3, I).P(0)) > 0.0001 Then
                            daku = PEtc集中(No3, I).X(0)
                            sokut = PEtc集中(No3, I).P(0)
                            sw.Write(daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")

                            Haba1 = 0
                            sw.WriteLine(Haba1)
                        End If
                    End If
                Next

            End If
            ' Code 11 writes one trapezoid and a concentrated count of 0.
            No1 = 10
            '他外力分布－常時
            If HW(No1, 1, 0) = 1 Then
                No2 = 11
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力分布V・永続")
                No3 = KNO(0)
                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ' Writes one trapezoid from PEtc分布V entry 0: position L(0), value P(0), position
                ' L(1), value P(1).
                daku = PEtc分布V(No3, 0).L(0)
                sokut = PEtc分布V(No3, 0).P(0)
                Haba2 = PEtc分布V(No3, 0).L(1)
                HAkid = PEtc分布V(No3, 0).P(1)
                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.Write(Haba2)
                sw.Write(",")

                sw.WriteLine(HAkid)

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            ' This is the case-1 counterpart, code 12, reading PEtc分布V entry 0 of KNO(1).
            No1 = 11
            '他外力分布－地震時
            If HW(No1, 1, 1) = 1 Then
                No2 = 12
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力分布V・地震")
                No3 = KNO(1)
                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                daku = PEtc分布V(No3, 0).L(0)
                sokut = PEtc分布V(No3, 0).P(0)
                Haba2 = PEtc分布V(No3, 0).L(1)
                HAkid = PEtc分布V(No3, 0).P(1)
                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.Write(Haba2)
                sw.Write(",")

                sw.WriteLine(HAkid)

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            '*************************************************************************
            '法線平行方向
            sw.WriteLine("法線平行方向")
            sw.WriteLine("水平方向")
            No0 = 1
            sw.Write(No0)
            sw.Write(",")
            sw.WriteLine("地震力の算定方法  1:直接入力")
            ' Counted from column 2, the parallel horizontal flags; it must match the blocks
            ' written below. i8 again adds one for the land-side wave block.
            No0 = 0
            For i1 = 0 To 13
                If HW(i1, 2, 0) = 1 Then No0 = No0 + 1
                If HW(i1, 2, 1) = 1 Then No0 = No0 + 1
            Next
            If i8 = 1 Then No0 = No0 + 1
            sw.WriteLine(No0)
            No1 = 0
            ' Slot 0 of column 2 copies column 0 only under Jo.KisoPtn = 1.
            If HW(No1, 2, 0) = 1 Then
                No2 = 0
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("波圧－海側")
                ' The whole wave is replaced by one uniform strip from 0 to Tobi, with equal start
                ' and end values. A maximum of 12.5 and Tobi of 6.0 give "0,12.5,6,12.5".
                If Max波海 > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")

                    ta = 0.0
                    daku = Max波海
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Haba2)


                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            No1 = 0
            '波圧－陸側
            If HW(No1, 0, 0) = 1 And i8 = 1 Then
                No2 = 1
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("波圧－陸側")
                ' Math.Abs is used because Max波陸 keeps its sign; the sea-side maximum is compared
                ' signed.
                If Math.Abs(Max波陸) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = Max波陸
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Haba2)

                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' Here No8 is the case (1) and 対象 is its KNO value.
            No1 = 1
            '動水圧
            If HW(No1, 2, 1) = 1 Then
                No8 = 1
                対象 = KNO(No8)
                If Kento(対象).Hou = 0 Then
                    No2 = 2
                Else
                    No2 = 3
                End If
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("動水圧")
                ' Takes PU at index DPN − 1 as the uniform value; a DPN of 0 writes a count of 0.
                No0 = PZY(対象, 10).DPN
                If No0 > 0 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = PZY(対象, 10).PU(PZY(対象, 10).DPN - 1)
                    sokut = Tobi
                    Haba2 = daku

                    sw.Write(ta)
                    sw.Write(",")

                    ' Zansa takes the case index No8, not the KNO value.
                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If

            ' Persistent hydrostatic is code 4 and uses Max静常.
            No1 = 2
            '静水圧－常時
            If HW(No1, 2, 0) = 1 Then
                No2 = 4
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("静水圧－常時")
                No8 = 0
                対象 = KNO(No8)
                ' Max静常 comes from the perpendicular block. A value of 0.0001 or less, including
                ' the untouched −999.999, writes a count of 0.
                If Max静常 > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = Max静常
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If

            ' Seismic hydrostatic is code 5 and uses Max静地 with the same signed test.
            No1 = 3
            '静水圧－地震時
            If HW(No1, 2, 1) = 1 Then
                No2 = 5
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("静水圧－地震時")
                No8 = 1
                対象 = KNO(No8)
                If Max静地 > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = Max静地
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            ' The roles swap in this block: 対象 is the case and No8 the KNO value.
            No1 = 4
            '慣性力
            If HW(No1, 2, 1) = 1 Then
                対象 = 1
                No8 = KNO(対象)
                If Kento(No8).Hou = 0 Then
                    No2 = 6
                Else
                    No2 = 7
                End If
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("慣性力")

                ' The count is fixed at 1 with no threshold test, so a zero inertia still writes a
                ' strip of 0.
                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ta = 0.0
                ' The same per-unit-length inertia as the perpendicular block, spread uniformly
                ' over Tobi and written without Zansa.
                daku = KT_Cal.KPH(No8, 2) / Kui.FnlJyudanKankaku
                sokut = Tobi
                Haba2 = daku
                sw.Write(ta)
                sw.Write(",")

                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.WriteLine(Haba2)

                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If

            ' Persistent active is code 8. Max主常 is tested signed.
            No1 = 5
            '主働土圧－常時
            If HW(No1, 2, 0) = 1 Then
                No2 = 8
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("主働土圧－常時")
                No8 = 0
                対象 = KNO(No8)

                If Max主常 > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = Max主常
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If

            ' Seismic active is code 9 and uses Max主地.
            No1 = 6
            '主働土圧－地震時
            If HW(No1, 2, 1) = 1 Then
                No2 = 9
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("主働土圧－地震時")
                No8 = 1
                対象 = KNO(No8)

                If Max主地 > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = Max主地
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            ' Persistent passive is code 11. Its maximum keeps the sign it received after the
            ' reversal.
            No1 = 8
            '受働土圧－常時
            If HW(No1, 2, 0) = 1 Then
                No2 = 11
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("受働土圧－常時")
                No8 = 0
                対象 = KNO(No8)
                ' Math.Abs is used because the passive maximum keeps its sign after the reversal.
                If Math.Abs(Max受常) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")

                    ta = 0.0
                    daku = Max受常
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If

            ' Seismic passive is code 12 and uses Max受地 with a magnitude test.
            No1 = 9
            '受働土圧－地震時
            If HW(No1, 2, 1) = 1 Then
                No2 = 12
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("受働土圧－地震時")
                No8 = 1
                対象 = KNO(No8)

                If Math.Abs(Max受地) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = Max受地
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If

            No1 = 10
            '他外力集中－常時
            If HW(No1, 2, 0) = 1 Then
                No2 = 13
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力集中H・永続")
                No8 = 0
                対象 = KNO(No8)
                ' Sums the horizontal concentrated forces with the i6 filter and writes them as
                ' one uniform strip. A sum of 0.0001 or less in magnitude, e.g. +5 and −5, writes
                ' a count of 0.
                Goukei = 0.0
                For I = 0 To 4
                    If Kento(対象).P(I + 11) <> 0 Then
                        If Math.Abs(PEtc集中(対象, I).P(1)) > 0.0001 Then
                            Goukei = Goukei + PEtc集中(対象, I).P(1)
                        End If
                    End If
                Next
                If Math.Abs(Goukei) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = Goukei
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If

            ' This is the case-1 counterpart, code 14. It sums the i6 filter's forces for KNO(1).
            No1 = 11
            '他外力集中－地震時
            If HW(No1, 2, 1) = 1 Then
                No2 = 14
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力集中H・地震")
                No8 = 1
                対象 = KNO(No8)
                Goukei = 0.0
                For I = 0 To 4
                    If Kento(対象).P(I + 11) <> 0 Then
                        If Math.Abs(PEtc集中(対象, I).P(1)) > 0.0001 Then
                            Goukei = Goukei + PEtc集中(対象, I).P(1)
                        End If
                    End If
                Next
                If Math.Abs(Goukei) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = Goukei
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If

            No1 = 12
            '他外力分布－常時
            If HW(No1, 2, 0) = 1 Then
                No2 = 15
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力分布H①・永続")
                No8 = 0
                対象 = KNO(No8)
                Haba1 = 0.0
                Haba2 = 0.0
                ' Keeps the signed end value with the largest magnitude over all active segments.
                ' With <=, a later end of equal magnitude wins, e.g. PS 4 and PU −4 give −4.
                For No0 = 0 To PZY(対象, 16).KN - 1
                    If PZY(対象, 16).NuriSw(No0) = 1 Then
                        If Haba1 <= Math.Abs(PZY(対象, 16).PS(No0)) Then
                            Haba1 = Math.Abs(PZY(対象, 16).PS(No0))
                            Haba2 = PZY(対象, 16).PS(No0)
                        End If

                        If Haba1 <= Math.Abs(PZY(対象, 16).PU(No0)) Then
                            Haba1 = Math.Abs(PZY(対象, 16).PU(No0))
                            Haba2 = PZY(対象, 16).PU(No0)
                        End If
                    End If
                Next No0

                ' Haba2 is then reused as the end value, equal to the start.
                If Math.Abs(Haba2) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")

                    ta = 0.0
                    daku = Haba2
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If

                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If


            ' This is the case-1 counterpart. It runs the same scan over PZY entry 16 of KNO(1).
            No1 = 13
            '他外力分布－地震時
            If HW(No1, 2, 1) = 1 Then
                No2 = 16
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力分布H①・地震")
                No8 = 1
                対象 = KNO(No8)
                Haba1 = 0.0
                Haba2 = 0.0
                For No0 = 0 To PZY(対象, 16).KN - 1
                    If PZY(対象, 16).NuriSw(No0) = 1 Then
                        If Haba1 <= Math.Abs(PZY(対象, 16).PS(No0)) Then
                            Haba1 = Math.Abs(PZY(対象, 16).PS(No0))
                            Haba2 = PZY(対象, 16).PS(No0)
                        End If

                        If Haba1 <= Math.Abs(PZY(対象, 16).PU(No0)) Then
                            Haba1 = Math.Abs(PZY(対象, 16).PU(No0))
                            Haba2 = PZY(対象, 16).PU(No0)
                        End If
                    End If
                Next No0

                If Math.Abs(Haba2) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")

                    ta = 0.0
                    daku = Haba2
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(Zansa(No8) * daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Zansa(No8) * Haba2)
                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If

                No1 = 0
                sw.Write(No1)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If


            'それではζ鉛直方向
            sw.WriteLine("鉛直方向")
            No0 = 0
            ' Same counting as the perpendicular vertical section, over column 3: slot 0 once,
            ' other slots once per set cell.
            For i1 = 0 To 11
                If i1 = 0 Then
                    If HW(i1, 3, 0) = 1 Or HW(i1, 3, 1) = 1 Then
                        No0 = No0 + 1
                    End If
                Else
                    If HW(i1, 3, 0) = 1 Then
                        No0 = No0 + 1
                    End If
                    If HW(i1, 3, 1) = 1 Then
                        No0 = No0 + 1
                    End If
                End If
            Next
            sw.WriteLine(No0)

            ' Self-weight again reads case 0 when present, otherwise case 1. The slot test allows
            ' either case's cell.
            No1 = 0
            If HW(No1, 3, 0) = 1 Or HW(No1, 3, 1) = 1 Then
                If KNO(0) >= 0 Then
                    No3 = KNO(0)
                Else
                    No3 = KNO(1)
                End If
                No2 = 0
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("自重(合力)")
                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ta = 0.0
                ' The resultant is spread over the width: PP(0) 120 and TeimenB 4 give 30 over the
                ' strip from 0 to Tobi.
                daku = Marume.funMarume(PP(No3, 0).PP(0) / TeimenB, 0.001, 0)
                sokut = Tobi
                Haba2 = daku
                sw.Write(ta)
                sw.Write(",")

                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.WriteLine(Haba2)

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            ' Persistent buoyancy is PP entry 1 of case 0 divided by TeimenB: 60 over 4 gives 15.
            No1 = 1
            If HW(No1, 3, 0) = 1 Then
                No2 = 1
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("浮力(合力)－常時")
                No3 = KNO(0)

                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ta = 0.0
                daku = Marume.funMarume(PP(No3, 1).PP(0) / TeimenB, 0.001, 0)
                sokut = Tobi
                Haba2 = daku
                sw.Write(ta)
                sw.Write(",")

                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.WriteLine(Haba2)


                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' Seismic buoyancy is the same division for case 1.
            No1 = 2
            If HW(No1, 3, 1) = 1 Then
                No2 = 3
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("浮力(合力)－地震時")
                No3 = KNO(1)

                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ta = 0.0
                daku = Marume.funMarume(PP(No3, 1).PP(0) / TeimenB, 0.001, 0)
                sokut = Tobi
                Haba2 = daku
                sw.Write(ta)
                sw.Write(",")

                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.WriteLine(Haba2)


                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' Uplift uses PU(0) alone divided by TeimenB: 8 over 4 gives 2.
            No1 = 3
            '揚圧力
            If HW(No1, 3, 0) = 1 Then
                No2 = 4
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("揚圧力")
                No3 = KNO(0)

                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ta = 0.0
                daku = Marume.funMarume(PZY(No3, 8).PU(0) / TeimenB, 0.001, 0)
                sokut = Tobi

                Haba2 = daku
                sw.Write(ta)
                sw.Write(",")

                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.WriteLine(Haba2)

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' Active-V writes PP entry 3's force divided by TeimenB as one strip.
            No1 = 4
            '主働土圧
            If HW(No1, 3, 0) = 1 Then
                No2 = 5
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("主働土圧V－常時")
                No3 = KNO(0)
                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ta = 0.0
                daku = Marume.funMarume(PP(No3, 3).PP(0) / TeimenB, 0.001, 0)
                sokut = Tobi
                Haba2 = daku
                sw.Write(ta)
                sw.Write(",")

                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.WriteLine(Haba2)

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' This is the case-1 form, reading PP entry 3 of KNO(1).
            No1 = 5
            If HW(No1, 3, 1) = 1 Then
                No2 = 6
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("主働土圧V－地震時")
                No3 = KNO(1)
                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ta = 0.0
                daku = Marume.funMarume(PP(No3, 3).PP(0) / TeimenB, 0.001, 0)
                sokut = Tobi
                Haba2 = daku
                sw.Write(ta)
                sw.Write(",")

                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.WriteLine(Haba2)

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' Passive-V writes PP entry 5's force divided by TeimenB.
            No1 = 6
            '受働土圧－常時
            If HW(No1, 3, 0) = 1 Then
                No2 = 7
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("受働土圧V－常時")
                No3 = KNO(0)
                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ta = 0.0
                daku = Marume.funMarume(PP(No3, 5).PP(0) / TeimenB, 0.001, 0)
                sokut = Tobi
                Haba2 = daku
                sw.Write(ta)
                sw.Write(",")

                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.WriteLine(Haba2)

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            No1 = 7
            If HW(No1, 3, 0) = 1 Then
                No2 = 8
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("受働土圧V－地震時")
                No3 = KNO(1)
                No4 = 1
                sw.Write(No4)
                sw.Write(",")
                sw.WriteLine("等変分布荷重作用数")
                ta = 0.0
                daku = Marume.funMarume(PP(No3, 5).PP(0) / TeimenB, 0.001, 0)
                sokut = Tobi
                Haba2 = daku
                sw.Write(ta)
                sw.Write(",")

                sw.Write(daku)
                sw.Write(",")

                sw.Write(sokut)
                sw.Write(",")

                sw.WriteLine(Haba2)


                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")
            End If
            ' The vertical forces are summed with the i7 filter, then spread over the width.
            No1 = 8
            '他外力集中－常時
            If HW(No1, 3, 0) = 1 Then
                No2 = 9
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力集中V・永続")
                No3 = KNO(0)
                daku = 0.0
                For I = 0 To 4
                    If Kento(No3).P(I + 11) <> 0 Then
                        If Math.Abs(PEtc集中(No3, I).P(0)) > 0.0001 Then
                            daku = daku + PEtc集中(No3, I).P(0)
                        End If
                    End If
                Next
                If Math.Abs(daku) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    ' The sum is divided by the width, e.g. 20 over TeimenB 4 gives 5.
                    daku = Marume.funMarume(daku / TeimenB, 0.001, 0)
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Haba2)

                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            ' This is the case-1 counterpart, code 10.
            No1 = 9
            '他外力集中－地震時
            If HW(No1, 3, 1) = 1 Then
                No2 = 10
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力集中V・地震")
                No3 = KNO(1)
                daku = 0.0
                For I = 0 To 4
                    If Kento(No3).P(I + 11) <> 0 Then
                        If Math.Abs(PEtc集中(No3, I).P(0)) > 0.0001 Then
                            daku = daku + PEtc集中(No3, I).P(0)
                        End If
                    End If
                Next
                If Math.Abs(daku) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                    ta = 0.0
                    daku = Marume.funMarume(daku / TeimenB, 0.001, 0)
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Haba2)

                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If
                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            No1 = 10
            '他外力分布－常時
            If HW(No1, 3, 0) = 1 Then
                No2 = 11
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力分布V①・永続")
                No3 = KNO(0)
                daku = 0.0

                ' Takes the end value with the larger magnitude, sign kept; equal magnitudes take
                ' P(0).
                If Math.Abs(PEtc分布V(No3, 0).P(0)) >= Math.Abs(PEtc分布V(No3, 0).P(1)) Then daku = PEtc分布V(No3, 0).P(0)
                If Math.Abs(PEtc分布V(No3, 0).P(0)) < Math.Abs(PEtc分布V(No3, 0).P(1)) Then daku = PEtc分布V(No3, 0).P(1)
                If Math.Abs(daku) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")

                    ta = 0.0
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Haba2)

                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            ' This is the case-1 counterpart, code 12, choosing the end with the same rule.
            No1 = 11
            '他外力分布－地震時
            If HW(No1, 3, 1) = 1 Then
                No2 = 12
                sw.Write(No2)
                sw.Write(",")
                sw.WriteLine("他外力分布V①・地震")
                No3 = KNO(1)
                daku = 0.0

                If Math.Abs(PEtc分布V(No3, 0).P(0)) >= Math.Abs(PEtc分布V(No3, 0).P(1)) Then daku = PEtc分布V(No3, 0).P(0)
                If Math.Abs(PEtc分布V(No3, 0).P(0)) < Math.Abs(PEtc分布V(No3, 0).P(1)) Then daku = PEtc分布V(No3, 0).P(1)

                If Math.Abs(daku) > 0.0001 Then
                    No4 = 1
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")

                    ta = 0.0
                    sokut = Tobi
                    Haba2 = daku
                    sw.Write(ta)
                    sw.Write(",")

                    sw.Write(daku)
                    sw.Write(",")

                    sw.Write(sokut)
                    sw.Write(",")

                    sw.WriteLine(Haba2)

                Else
                    No4 = 0
                    sw.Write(No4)
                    sw.Write(",")
                    sw.WriteLine("等変分布荷重作用数")
                End If

                No5 = 0
                sw.Write(No5)
                sw.Write(",")
                sw.WriteLine("集中荷重作用数")

            End If
            '작용력설정
            No0 = 0
            ' One block per present case; this count must match the blocks the loop below writes
            ' with the same KNO test.
            If KNO(0) >= 0 Then No0 = No0 + 1
            If KNO(1) >= 0 Then No0 = No0 + 1

            ' For each present case this section writes a 支点部 block of two lines per pile row and
            ' a 支間部 block of two lines per span.
            sw.Write(No0)
            sw.Write(",")
            sw.WriteLine("作用力-法線直角方向")
            ' Case 0 is labelled persistent and case 1 seismic. KoYaExport(I) supplies the moment
            ' and force sums for each pile row J.
            For I = 0 To 1
                If KNO(I) >= 0 Then
                    If I = 0 Then
                        sw.Write("水平力合力－常時")
                        sw.Write(",")
                    Else
                        sw.Write("水平力合力－地震時")
                        sw.Write(",")
                    End If
                    sw.WriteLine("支点部")
                    For J = 0 To Kui.RetuN - 1
                        ' Per unit length like the inertia values. With a single pile row the
                        ' moment sign is reversed.
                        Haba1 = Marume.funMarume(KoYaExport(I).SumM(J) / Kui.FnlJyudanKankaku, 0.001, 0)
                        Haba2 = Marume.funMarume(KoYaExport(I).SumV(J) / Kui.FnlJyudanKankaku, 0.001, 0)

                        ' SumM 8.4 with spacing 2 gives 4.2, which becomes −4.2 when RetuN = 1.
                        ' That value then lands in the second line.
                        If Kui.RetuN = 1 Then
                            Haba1 = -Haba1
                        End If
                        ta = 0.0
                        daku = 0.0
                        sokut = 0.0
                        ' Tobi is reused as a zero field from here on; every parallel-direction
                        ' strip that needs the 延長 length has already been written.
                        Tobi = 0.0
                        kazu1 = 0.0
                        kazu2 = 0.0
                        HAkid = 0.0
                        LAkio = 0.0
                        ' Each support is written as two lines of four values. Non-negative moment
                        ' and force go into fields 1 and 3 of the first line, negative ones into
                        ' fields 1 and 3 of the second. M −4.2 and V 10 give "0,0,10,0" then
                        ' "-4.2,0,0,0".
                        If Haba1 >= 0.0 Then
                            ta = Haba1
                        Else
                            kazu1 = Haba1
                        End If

                        If Haba2 >= 0.0 Then
                            sokut = Haba2
                        Else
                            HAkid = Haba2
                        End If

                        sw.Write(ta)
                        sw.Write(",")

                        sw.Write(daku)
                        sw.Write(",")

                        sw.Write(sokut)
                        sw.Write(",")

                        sw.WriteLine(Tobi)

                        sw.Write(kazu1)
                        sw.Write(",")

                        sw.Write(kazu2)
                        sw.Write(",")

                        sw.Write(HAkid)
                        sw.Write(",")

                        sw.WriteLine(LAkio)

                    Next
                    If I = 0 Then
                        sw.Write("水平力合力－常時")
                        sw.Write(",")
                    Else
                        sw.Write("水平力合力－地震時")
                        sw.Write(",")
                    End If
                    sw.WriteLine("支間部")
                    ' One pair of zero lines per span between rows: RetuN − 1 pairs, none for a
                    ' single row.
                    If Kui.RetuN >= 2 Then
                        For J = 0 To Kui.RetuN - 2
                            ta = 0.0
                            daku = 0.0
                            sokut = 0.0
                            Tobi = 0.0
                            sw.Write(ta)
                            sw.Write(",")

                            sw.Write(daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")

                            sw.WriteLine(Tobi)
                            ta = 0.0
                            daku = 0.0
                            sokut = 0.0
                            Tobi = 0.0

                            sw.Write(ta)
                            sw.Write(",")

                            sw.Write(daku)
                            sw.Write(",")

                            sw.Write(sokut)
                            sw.Write(",")

                            sw.WriteLine(Tobi)

                        Next
                    End If
                End If
            Next
            ' Parallel-direction actions and fatigue wave conditions are written with a count of 0
            ' and no rows.
            No1 = 0
            sw.Write(No1)
            sw.Write(",")
            sw.WriteLine("作用力－法線平行方向")

            ' The file ends with a fixed heading and a wave-condition count of 0.
            sw.WriteLine("疲労限界状態-波条件")
            No1 = 0
            sw.Write(No1)
            sw.Write(",")
            sw.WriteLine("波高条件数")

        End Using

    End Function

End Module
