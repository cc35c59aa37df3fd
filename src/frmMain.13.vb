' Checks the form-level design input before a calculation and gathers every broken rule into one
' message instead of stopping at the first. ChkErrorData walks the ten study cases in Kento, the
' block and level data, the load ranges, the earth-pressure and water-level settings, and then the
' pile, sheet-pile or shared pile-and-soil conditions chosen by Jo.KisoPtn. Each problem usually
' adds a line saying what is wrong and a line that, after a colon, names the input screen path in
' 【】 brackets. No input value is changed. The only side effect is a critical message box when the
' collected text is non-empty, and the result is -1 in that case and 0 otherwise.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 0 when no check adds text and -1 after the message box has been shown. Checks are
    ''' independent, so one bad value can produce several messages, and later sections still run
    ''' after earlier failures.
    ''' </summary>
    Public Function ChkErrorData() As Integer
        Dim ret As Integer

        Dim ErrMsg As String = ""
        ' Row labels for pile rows, indexed by the row loop variable in the pile sections. There
        ' are six entries, so any row loop with Kui.RetuN above 6 would index past the end and
        ' throw IndexOutOfRangeException.
        Dim ta(5) As String
        ta(0) = "[１列目]"
        ta(1) = "[２列目]"
        ta(2) = "[３列目]"
        ta(3) = "[４列目]"
        ta(4) = "[５列目]"
        ta(5) = "[６列目]"
        ' Labels for the three condition slots, indexed by jj together with Get_Jou(jj) and the
        ' second index of Dositu_Input.
        Dim taa(2) As String
        taa(0) = "[常時]"
        taa(1) = "[地震時]"
        taa(2) = "[異常時]"
        ' Labels for the five concentrated-load slots j = 0..4, which pair with Kento(i).P(11 + j)
        ' and PEtc集中(i, j).
        Dim taa1(4) As String
        taa1(0) = "①"
        taa1(1) = "②"
        taa1(2) = "③"
        taa1(3) = "④"
        taa1(4) = "⑤"
        ' Many checks below share one pattern: reset ErrCtr and ErrMsg2, append a label for each
        ' offending item to ErrMsg2, and then add a single heading followed by all the labels. A
        ' rule that fails in three rows gives one heading and three labels, not three headings.
        Dim ErrCtr As Integer = 0
        Dim ErrMsg2 As String = ""

        Dim ib As Integer = 0
        Dim i As Integer
        ' At least one of the ten cases must have a nonzero Sw. If all ten are zero, ib stays 0
        ' and the "no case selected" lines are added.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                ib = 1
                Exit For
            End If
        Next i

        If ib = 0 Then
            ErrMsg = ErrMsg + "検討ケースが未選択です" & vbCrLf
            ErrMsg = ErrMsg + "最低１ケースは選択してください：【検討ケース】" & vbCrLf
        End If

        '(3)各検討ケースで外力を一つ以上選択しているかチェック
        Dim p As Integer
        Dim PutP As Integer
        ' For each selected case, elements 0 to 21 of Kento(i).P are scanned for any nonzero
        ' entry. Element 22, which is checked later in the pile section, does not count toward
        ' this rule.
        For i = 0 To 9
            PutP = 0
            If Kento(i).Sw <> 0 Then
                For p = 0 To 21
                    If Kento(i).P(p) <> 0 Then
                        PutP = 1
                        Exit For
                    End If
                Next p
                If PutP = 0 Then
                    ErrMsg = ErrMsg & "検討ケース" & i + 1 & "の外力が未選択です" & vbCrLf
                    ErrMsg = ErrMsg + "最低１つは選択してください：【検討ケース】" & vbCrLf
                End If
            End If
        Next i

        ' Compares the two levels with a 0.001 tolerance instead of exact equality, so values such
        ' as 3.0 and 3.0005 count as the same height.
        If Abs(TenbaLv - TeimenLv) < 0.001 Then
            ErrMsg = ErrMsg + "天端高と設置高が同じです" & vbCrLf
            ErrMsg = ErrMsg + "ブロックを確認してください：【壁体構成】-【壁体形状】" & vbCrLf
        End If

        'ブロックNo重複チェック
        If BlkNum > 1 Then
            Dim icnt As Integer = 0
            ' BNo holds the block numbers of the slots whose UseFlg is nonzero, scanned across all
            ' 20 Blk slots. This assumes no more than BlkNum slots are in use; one more would
            ' overflow the array.
            Dim BNo(BlkNum - 1) As Integer
            Dim i_ As Integer
            For i_ = 0 To 19
                If Blk(i_).UseFlg <> 0 Then
                    BNo(icnt) = Blk(i_).Bno
                    icnt = icnt + 1
                End If
            Next i_

            For i_ = 0 To icnt - 2
                ' Array.IndexOf searches from the next position onward for the same number. With
                ' BNo = {3, 5, 3}, the search for 3 starting at index 1 finds it at index 2. Exit
                ' For then stops the scan, so any number of duplicates gives only one message.
                If Array.IndexOf(BNo, BNo(i_), i_ + 1) > -1 Then
                    ErrMsg = ErrMsg + "ブロックNoが重複しています" & vbCrLf
                    ErrMsg = ErrMsg + "重複しないブロックNoに変更してください：【壁体構成】－【壁体形状】" & vbCrLf
                    Exit For
                End If
            Next i_
        End If

        If KPSw = 0 Then
            ' The squared distance between KP(0).PA and KP(1).PA is compared with 0.001, so the
            ' message appears when the two points are closer than about 0.0316 (the square root of
            ' 0.001). This check runs only when KPSw is 0.
            If (KP(0).PA.X - KP(1).PA.X) ^ 2 + (KP(0).PA.Y - KP(1).PA.Y) ^ 2 < 0.001 Then
                ErrMsg = ErrMsg + "底面が水平ではありません" & vbCrLf
                ErrMsg = ErrMsg + "検討点が設定できません：【壁体構成】－【壁体形状】" & vbCrLf
            End If
        End If
        ' With Jo.KisoPtn 0, TenHensinSw = 1 is accepted only when Jo.Kento方法 is 0. Values 1 and 2
        ' both trigger the message.
        If (Jo.KisoPtn = 0) AndAlso (TenHensinSw = 1 And (Jo.Kento方法 = 1 Or Jo.Kento方法 = 2)) Then
            ErrMsg += "「転倒を偏心量で照査」は安全率法のみです" & vbCrLf
            ErrMsg += "チェックを外すか、安全率法を選択してください：【設計条件】－【重力式】" & vbCrLf
        End If

        ' An error is added when Jo.SindoSw is 1 but 震度帳票PrnSw is still 0, meaning the seismic
        ' coefficient has not been computed.
        If Jo.SindoSw = 1 And 震度帳票PrnSw = 0 Then
            ErrMsg = ErrMsg + "設計震度khが「加速度応答スペクトルより計算」となっています" & vbCrLf
            ErrMsg = ErrMsg + "「入力値」に変更するか、設計震度の計算を行ってください：【設計条件】-【設計震度】" & vbCrLf
        End If

        For i = 0 To 9
            ' For a case that has element 7 on and Hou not 0, Ha(i).Siki must be 5 or 6. The
            ' message looks up HaName by the current Siki, so Siki must be a valid index into
            ' HaName.
            If Kento(i).Sw <> 0 AndAlso Kento(i).P(7) <> 0 AndAlso Kento(i).Hou <> 0 AndAlso Ha(i).Siki <> 5 AndAlso Ha(i).Siki <> 6 Then
                ErrMsg = ErrMsg & "【検討ケース" & i + 1 & "】[←陸]では" & HaName(Ha(i).Siki) & "は選択できません" & vbCrLf
                ErrMsg = ErrMsg & "[←陸]で波圧(引波)を検討可能なのは" & HaName(5) & "及び" & HaName(6) & "となります" & vbCrLf
                ErrMsg = ErrMsg & "波圧を[-]にしてください：【検討ケース" & i + 1 & "】" & vbCrLf
            End If
        Next i

        ' Each selected case with element 7 on and Hou not 1 is checked by Ha(i).Siki. Siki 0, 1,
        ' 2 and 8 need SH; Siki 0, 2 and 8 need L; Siki 2 and 8 also need HDash, D and Hb. S_L is
        ' needed only when SSaihaSw is 1, and it uses a looser 0.001 limit than the 0.0001 used
        ' for the other values.
        For i = 0 To 9
            If Kento(i).Sw <> 0 AndAlso Kento(i).P(7) <> 0 AndAlso Kento(i).Hou <> 1 AndAlso (Ha(i).Siki = 0 Or Ha(i).Siki = 1 Or Ha(i).Siki = 2 Or Ha(i).Siki = 8) AndAlso Ha(i).SH < 0.0001 Then
                ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】直立壁前面における水深h>0としてください：【外力諸元】-【波圧】" & vbCrLf
            End If
            If Kento(i).Sw <> 0 AndAlso Kento(i).P(7) <> 0 AndAlso Kento(i).Hou <> 1 AndAlso (Ha(i).Siki = 0 Or Ha(i).Siki = 2 Or Ha(i).Siki = 8) AndAlso Ha(i).L < 0.0001 Then
                ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】波長L>0としてください：【外力諸元】-【波圧】" & vbCrLf
            End If
            If Kento(i).Sw <> 0 AndAlso Kento(i).P(7) <> 0 AndAlso Kento(i).Hou <> 1 AndAlso (Ha(i).Siki = 2 Or Ha(i).Siki = 8) AndAlso Ha(i).HDash < 0.0001 Then
                ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】[h':直立壁底面の水深]>0としてください：【外力諸元】－【波圧】" & vbCrLf
            End If
            If Kento(i).Sw <> 0 AndAlso Kento(i).P(7) <> 0 AndAlso Kento(i).Hou <> 1 AndAlso (Ha(i).Siki = 2 Or Ha(i).Siki = 8) AndAlso Ha(i).D < 0.0001 Then
                ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】[d:根固め工'又はマウンド被覆工天端のいずれかの小さいの水深]>0としてください：【外力諸元】－【波圧】" & vbCrLf
            End If
            If Kento(i).Sw <> 0 AndAlso Kento(i).P(7) <> 0 AndAlso Kento(i).Hou <> 1 AndAlso (Ha(i).Siki = 2 Or Ha(i).Siki = 8) AndAlso Ha(i).SSaihaSw = 1 AndAlso Ha(i).S_L < 0.001 Then
                ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】波長L(衝撃砕波用)>0としてください：【外力諸元】-【波圧】" & vbCrLf
            End If
            ' Rules that apply only to Siki 2 or 8: Siki 2 may not use RmdSw 1 and needs Hmax when
            ' RmdSw is 2. Siki 8 needs Rmd0 in every case, and also H0D once RmdSw is 1 or more.
            If Kento(i).Sw <> 0 AndAlso Kento(i).P(7) <> 0 AndAlso Kento(i).Hou <> 1 AndAlso (Ha(i).Siki = 2 OrElse Ha(i).Siki = 8) Then
                If Ha(i).Siki = 2 AndAlso Ha(i).RmdSw = 1 Then
                    ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】" & HaName(Ha(i).Siki) & "では波圧の補正係数の[自動計算(通常)]は選択できません：【外力諸元】－【波圧】" & vbCrLf
                End If
                If Ha(i).Siki = 2 AndAlso Ha(i).RmdSw = 2 AndAlso Ha(i).Hmax < 0.0001 Then
                    ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】[Hmax:最大波高]>0としてください：【外力諸元】－【波圧】" & vbCrLf
                End If
                If Ha(i).Siki = 8 AndAlso Ha(i).Rmd0 < 0.0001 Then
                    ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】[λ0:波高の補正係数]>0としてください：【外力諸元】－【波圧】" & vbCrLf
                End If
                If Ha(i).Siki = 8 AndAlso Ha(i).RmdSw >= 1 AndAlso Ha(i).H0D < 0.0001 Then
                    ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】[H0':換算沖波波高]>0としてください：【外力諸元】－【波圧】" & vbCrLf
                End If
                If Kento(i).Sw <> 0 AndAlso Kento(i).P(7) <> 0 AndAlso Kento(i).Hou <> 1 AndAlso (Ha(i).Siki = 2 Or Ha(i).Siki = 8) AndAlso Ha(i).Hb < 0.0001 Then
                    ErrMsg = ErrMsg + "【検討ケース" & i + 1 & "】[hb:直立壁前面・・・の水深]>0としてください：【外力諸元】－【波圧】" & vbCrLf
                End If
            End If
        Next i

        '外力が揚圧力のときのチェック
        Dim Yoatu As Integer = 0
        ' Yoatu becomes 1 if any selected case has element 8 equal to 1 with Hou 0. The reduction
        ' factor is shared, so it is checked once after the loop rather than once per case.
        For i = 0 To 9
            If Kento(i).Sw <> 0 AndAlso Kento(i).P(8) = 1 And Kento(i).Hou = 0 Then
                Yoatu = 1
            End If
        Next i
        If Yoatu > 0 Then
            ' TeigenN is required only when the reduction is switched on, and values below 0.01
            ' count as missing.
            If Yo.TeigenSw = 1 And Yo.TeigenN < 0.01 Then
                ErrMsg = ErrMsg + "[n:揚圧力の低減]>0としてください：【外力諸元】－【揚圧力】" & vbCrLf
            End If
        End If

        '土圧が検討ケースで選択されていれば 作用点数>1 のとき詳細入力があればよい
        Dim Dojyou As Integer = 0
        ' Side 0 needs at least two points when any selected case uses element 3 with Hou 0, or
        ' element 5 with Hou 1 while Doa.DISw is 0. Because the P entries are numeric, the mixed
        ' And/Or here work bitwise with True as -1. Each group is therefore nonzero exactly when
        ' the element is nonzero and its comparisons hold.
        If Ds_p(0).Count < 2 Then
            '海側検討 back、海側検討back隅角部、陸側受働土圧
            Dojyou = 0
            For i = 0 To 9
                If Kento(i).Sw <> 0 AndAlso ((Kento(i).P(3) And Kento(i).Hou = 0) Or (Kento(i).P(5) And Kento(i).Hou = 1 And Doa.DISw = 0)) Then
                    Dojyou = Dojyou + 1
                    Exit For
                End If
            Next i
            If Dojyou > 0 Then
                ErrMsg = ErrMsg + "海側土圧を計算するために、海側土圧作用点を2点以上設定してください：【外力諸元】－【土圧】" & vbCrLf
            End If
        End If
        ' This mirrors the side-0 check for Ds_p(1). Here element 3 counts with Hou 1 and element
        ' 5 with Hou 0, so the two directions swap sides.
        If Ds_p(1).Count < 2 Then
            '陸側検討 back、陸側検討back隅角部、海側受働土圧
            Dojyou = 0
            For i = 0 To 9
                If Kento(i).Sw <> 0 AndAlso ((Kento(i).P(3) And Kento(i).Hou = 1) Or (Kento(i).P(5) And Kento(i).Hou = 0 And Doa.DISw = 0)) Then
                    Dojyou = Dojyou + 1
                    Exit For
                End If
            Next i
            If Dojyou > 0 Then
                ErrMsg = ErrMsg + "陸側土圧を計算するために、陸側土圧作用点を2点以上設定してください：【外力諸元】－【土圧】" & vbCrLf
            End If
        End If

        If Doa.DISw = 1 Then
            For i = 0 To 9
                ' When direct input is on, every selected case using element 5 needs at least two
                ' points in Doa.NP. The text does not name the case, so several failing cases
                ' repeat the same line.
                If Kento(i).Sw <> 0 AndAlso Kento(i).P(5) = 1 AndAlso Doa.NP(i) < 2 Then
                    ErrMsg = ErrMsg + "受働土圧の直接入力は作用位置を2つ以上設定してください：【外力諸元】－【土圧】－【土圧詳細】" & vbCrLf
                End If
            Next i
        End If

        '土層境界標高の範囲チェック
        Dim Douyoukai(1) As String
        Douyoukai(0) = "海側"
        Douyoukai(1) = "陸側"
        ' When a side has layers (SouN > 0) and at least two points, the boundary Doa.DKyoukai
        ' must lie strictly between the lowest and highest point Y. Equality within 0.0001 is
        ' tested before the range tests, so each side gets at most one message. For example, with
        ' Y values 2.0 and -5.0, a boundary of -5.00005 reports a match with the lower limit, and
        ' -6.0 reports "below the lower limit".
        For i = 0 To 1
            If Doa.SouN(i) > 0 Then
                If Ds_p(i).Count > 1 Then
                    '最小標高、最大標高
                    Dim H_max As Double = -99999
                    Dim H_min As Double = 99999
                    Dim ii As Integer
                    For ii = 0 To Ds_p(i).Count - 1
                        If H_max < Ds_p(i)(ii).Y Then H_max = Ds_p(i)(ii).Y
                        If Ds_p(i)(ii).Y < H_min Then H_min = Ds_p(i)(ii).Y
                    Next ii
                    If Abs(H_min - Doa.DKyoukai(i)) < 0.0001 Then
                        ErrMsg = ErrMsg + Douyoukai(i) + "の土層境界標高が範囲外" & "(土層下限と一致)です" & vbCrLf
                        ErrMsg = ErrMsg + "：【外力諸元】－【土圧】－【詳細】" & vbCrLf
                    ElseIf Abs(H_max - Doa.DKyoukai(i)) < 0.0001 Then
                        ErrMsg = ErrMsg + Douyoukai(i) + "の土層境界標高が範囲外" & "(土層上限と一致)です" & vbCrLf
                        ErrMsg = ErrMsg + "：【外力諸元】－【土圧】－【詳細】" & vbCrLf
                    ElseIf Doa.DKyoukai(i) < H_min Then
                        ErrMsg = ErrMsg + Douyoukai(i) + "の土層境界標高が範囲外" & "(土層下限より下)です" & vbCrLf
                        ErrMsg = ErrMsg + "：【外力諸元】－【土圧】－【詳細】" & vbCrLf
                    ElseIf H_max < Doa.DKyoukai(i) Then
                        ErrMsg = ErrMsg + Douyoukai(i) + "の土層境界標高が範囲外" & "(土層上限より上)です" & vbCrLf
                        ErrMsg = ErrMsg + "：【外力諸元】－【土圧】－【詳細】" & vbCrLf
                    End If
                End If
            End If
        Next i


        ' The wave range is shared by all cases, so it is checked only for the first case that
        ' uses element 7, and Exit For ends the search. The upper level defaults to TenbaLv and
        ' the lower to TeimenLv unless a switch supplies its own value. The upper level must
        ' exceed the lower by at least 0.0001; for example, upper 3.0 and lower 3.00005 fail.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                If Kento(i).P(7) <> 0 Then
                    '波圧の時
                    Dim joLv As Double = TenbaLv
                    Dim ka As Double = TeimenLv
                    If HanniHa.JogenSw = 1 Then joLv = HanniHa.JogenHM
                    If HanniHa.KagenSw = 1 Then ka = HanniHa.KagenHM
                    If joLv - 0.0001 < ka Then
                        ErrMsg = ErrMsg + "波圧の作用範囲を上限＞下限としてください：【外力諸元】－【波圧】" & vbCrLf
                    End If
                    Exit For
                End If
            End If
        Next i

        ' The same shared-range rule applies to the HanniSei range, triggered by the first case
        ' with element 9.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                If Kento(i).P(9) <> 0 Then
                    '静水圧の時
                    Dim joLv As Double = TenbaLv
                    Dim ka As Double = TeimenLv
                    If HanniSei.JogenSw = 1 Then joLv = HanniSei.JogenHM
                    If HanniSei.KagenSw = 1 Then ka = HanniSei.KagenHM
                    If joLv - 0.0001 < ka Then
                        ErrMsg = ErrMsg + "静水圧の作用範囲を上限＞下限としてください：【外力諸元】－【静水圧】" & vbCrLf
                    End If
                    Exit For
                End If
            End If
        Next i
        ' The same shared-range rule applies to HanniDos, but only cases with Jou = 1 can trigger
        ' it through element 10.
        For i = 0 To 9
            If Kento(i).Sw <> 0 AndAlso Kento(i).Jou = 1 Then
                If Kento(i).P(10) <> 0 Then
                    '動水圧の時
                    Dim joLv As Double = TenbaLv
                    Dim ka As Double = TeimenLv
                    If HanniDos.JogenSw = 1 Then joLv = HanniDos.JogenHM
                    If HanniDos.KagenSw = 1 Then ka = HanniDos.KagenHM
                    If joLv - 0.0001 < ka Then
                        ErrMsg = ErrMsg + "動水圧の作用範囲を上限＞下限としてください：【外力諸元】－【動水圧】" & vbCrLf
                    End If
                    Exit For
                End If
            End If
        Next i

        Dim j As Integer
        ' Elements 11 to 15 turn on the concentrated loads j = 0..4. A load is rejected when both
        ' of its PEtc集中 components are within 0.0001 of zero, and the message names the case and
        ' the circled load label.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                For j = 0 To 4
                    If Kento(i).P(11 + j) <> 0 Then
                        If Math.Abs(PEtc集中(i, j).P(0)) < 0.0001 And Math.Abs(PEtc集中(i, j).P(1)) < 0.0001 Then
                            ErrMsg = ErrMsg + "他外力分布VHで作用力が入力されていません：【外力諸元】－【他外力集中VH】" & vbCrLf & "【検討ケース" & i + 1 & "－集中荷重" & taa1(j) & "】" + vbCrLf
                        End If
                    End If
                Next j
            End If
        Next i

        '各検討ケースで 他外力分布Hがあればチェック
        For i = 0 To 9
            ' HanniEtcB is shared, so the first case with any of elements 16 to 18 is checked and
            ' then the search stops. Exit For inside the j loop only leaves that inner loop, so
            ' Hint is needed to break out of the case loop as well.
            Dim Hint As Integer = 0
            If Kento(i).Sw <> 0 Then
                For j = 0 To 2
                    If Kento(i).P(16 + j) <> 0 Then
                        Dim joLv As Double = TenbaLv
                        Dim ka As Double = TeimenLv
                        If HanniEtcB.JogenSw = 1 Then joLv = HanniEtcB.JogenHM
                        If HanniEtcB.KagenSw = 1 Then ka = HanniEtcB.KagenHM
                        If joLv - 0.0001 < ka Then
                            ErrMsg = ErrMsg + "他外力分布Hの作用範囲を上限＞下限としてください：【外力諸元】－【他外力分布H】" & vbCrLf
                        End If
                        Hint = 1
                        Exit For
                    End If
                Next j
            End If
            If Hint = 1 Then
                Exit For
            End If
        Next i

        If Doa.DISw = 1 Then
            '受働入力値作用範囲
            For i = 0 To 9
                If Kento(i).Sw <> 0 AndAlso Kento(i).P(5) <> 0 Then
                    Dim joLv As Double = TenbaLv
                    Dim ka As Double = TeimenLv
                    If HanniJD.JogenSw = 1 Then joLv = HanniJD.JogenHM
                    If HanniJD.KagenSw = 1 Then ka = HanniJD.KagenHM
                    If joLv - 0.0001 < ka Then
                        ErrMsg = ErrMsg & "受働土圧入力値の作用範囲を上限＞下限としてください：【外力諸元】－【土圧】" & vbCrLf
                    End If
                    Exit For
                End If
            Next i
        End If

        '各検討ケースで 他外力分布H：Y(標高)は降順で入力されていないとエラー
        ErrMsg2 = ""
        ErrCtr = 0
        ' For each active distributed-H load, the L values must fall by more than 0.0001 at every
        ' step. For example, L = {5, 3, 4} fails at the second pair because 3.0001 ≤ 4. Every
        ' failing pair appends its label, so one load with two bad steps is listed twice.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                For j = 0 To 2
                    If Kento(i).P(16 + j) <> 0 Then
                        For ii = 0 To PEtc分布H(i, j).NP - 2
                            If PEtc分布H(i, j).L(ii) + 0.0001 <= PEtc分布H(i, j).L(ii + 1) Then
                                ErrCtr = 1
                                ErrMsg2 = ErrMsg2 & "『[検討ケース" + (i + 1).ToString + "][他外力分布H" & j + 1 & "]』" & vbCrLf
                            End If
                        Next ii
                    End If
                Next j
            End If
        Next i
        If ErrCtr = 1 Then
            ErrMsg = ErrMsg & "他外力分布HのY(標高)は降順で入力してください" & vbCrLf
            ErrMsg = ErrMsg & ErrMsg2 & "：【外力諸元】－【他外力分布H】" & vbCrLf
        End If

        '他外力分布V:X座標は開始<終了で入力されていないとエラー
        ErrMsg2 = ""
        ErrCtr = 0
        ' Elements 19 to 21 turn on the distributed-V loads. The start L(0) must be strictly less
        ' than the end L(1), with no tolerance, unlike the neighbouring checks.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                For j = 0 To 2
                    If Kento(i).P(19 + j) <> 0 Then
                        If PEtc分布V(i, j).L(0) >= PEtc分布V(i, j).L(1) Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 & "『[検討ケース" + (i + 1).ToString + "][他外力分布V" & j + 1 & "]』" & vbCrLf
                        End If
                    End If
                Next j
            End If
        Next i
        If ErrCtr = 1 Then
            ErrMsg = ErrMsg & "他外力分布VのX座標は開始<終了で入力してください" & vbCrLf
            ErrMsg = ErrMsg & ErrMsg2 & "：【外力諸元】－【他外力分布V】" & vbCrLf
        End If

        '受働土圧入力:Y(標高)は降順で入力されていないとエラー
        If Doa.DISw = 1 Then
            ErrMsg2 = ""
            ErrCtr = 0
            ' Each case using element 5 needs its Doa.Y values falling by more than 0.0001 between
            ' neighbours. The check covers only the first Doa.NP(i) entries.
            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    If Kento(i).P(5) <> 0 Then
                        For ii = 0 To Doa.NP(i) - 2
                            If Doa.Y(i, ii) + 0.0001 <= Doa.Y(i, ii + 1) Then
                                ErrCtr = 1
                                ErrMsg2 = ErrMsg2 + "[検討ケース" + (i + 1).ToString + "]" & vbCrLf
                            End If
                        Next ii
                    End If
                End If
            Next i
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "受働土圧入力値のY(標高)は降順で入力してください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【外力諸元】－【土圧】" & vbCrLf
            End If
        End If

        ErrMsg2 = ""
        ErrCtr = 0
        ' With direct input on, a case may not turn on both element 5 and element 6. Each case
        ' that does is listed under one shared heading.
        For i = 0 To 9
            If Kento(i).Sw <> 0 AndAlso Doa.DISw = 1 And Kento(i).P(5) = 1 AndAlso Kento(i).P(6) = 1 Then
                ErrCtr = 1
                ErrMsg2 = ErrMsg2 & "[検討ケース" + (i + 1).ToString + "]" & vbCrLf
            End If
        Next i
        If ErrCtr = 1 Then
            ErrMsg = ErrMsg & "受働土圧入力値を有効にした場合、受働土圧の鉛直力は無効です。受働土圧V考慮を×にしてください" & vbCrLf
            ErrMsg = ErrMsg & ErrMsg2 & "：【検討ケース】" & vbCrLf
        End If

        '基礎形式・・・・・・・・・ 
        If (Jo.KisoPtn = 0) AndAlso (Jo.SijiSw(Jo.KisoPtn) = 1) AndAlso (Siji.Suna_NendoSw = 1) AndAlso Abs(Siji.Nendoc) < 0.0001 And Abs(Siji.Nendok) < 0.0001 Then
            ErrMsg = ErrMsg & "支持力(粘性土)において" & vbCrLf
            ErrMsg = ErrMsg + "粘着勾配kと基準高の粘着力cがいずれも0.0です" & vbCrLf
            ErrMsg = ErrMsg + "どちらかは入力してください：【支持力】－【重力式】" & vbCrLf
        End If


        '浮力水位
        For i = 0 To 9
            ' Applies to cases where element 0 or element 1 is nonzero. GetFDL is called with
            ' codes 2 and 3, and the results are stored in wL(0) and wL(1), which the messages
            ' label as the two sides. Each level must lie within TeimenLv to TenbaLv, with a
            ' tolerance of 0.00001.
            If Kento(i).Sw <> 0 AndAlso Not (Kento(i).P(1) = 0 And Kento(i).P(0) = 0) Then
                Dim ta2 As String() = New String(1) {}
                ta2(0) = "海側"
                ta2(1) = "陸側"
                Dim wL(1) As Double
                Dim pp As Integer
                For pp = 0 To 1
                    wL(pp) = GetFDL(i, pp + 2)
                Next pp

                ' The branches cover these layouts: only side 0 out (above or below), only side 1
                ' out (above or below), or one side above while the other is below. Each reports
                ' the offending level to three decimals. For example, with TeimenLv -5, TenbaLv 3
                ' and wL = {3.5, 1.0}, the first branch reports side 0 at "3.500".
                If (TenbaLv + 0.00001 < wL(0)) And (TeimenLv <= wL(1) + 0.00001) And (wL(1) <= TenbaLv + 0.00001) Then
                    Dim p_ As Integer = 0
                    ErrMsg += ta2(p_) + "浮力水位[" + Format(wL(p_), "0.000") + "]が範囲(設置高～天端高)外です：【水位】" + vbCrLf
                ElseIf (wL(0) + 0.00001 < TeimenLv) And (TeimenLv <= wL(1) + 0.00001) And (wL(1) <= TenbaLv + 0.00001) Then
                    Dim p_ As Integer = 0
                    ErrMsg += ta2(p_) + "浮力水位[" + Format(wL(p_), "0.000") + "]が範囲(設置高～天端高)外です：【水位】" + vbCrLf
                ElseIf (TeimenLv <= wL(0) + 0.00001) And (wL(0) <= TenbaLv + 0.00001) And (TenbaLv + 0.00001 < wL(1)) Then
                    Dim p_ As Integer = 1
                    ErrMsg += ta2(p_) + "浮力水位[" + Format(wL(p_), "0.000") + "]が範囲(設置高～天端高)外です：【水位】" + vbCrLf
                ElseIf (TeimenLv <= wL(0) + 0.00001) And (wL(0) <= TenbaLv + 0.00001) And (wL(1) + 0.00001 < TeimenLv) Then
                    Dim p_ As Integer = 1
                    ErrMsg += ta2(p_) + "浮力水位[" + Format(wL(p_), "0.000") + "]が範囲(設置高～天端高)外です：【水位】" + vbCrLf
                ElseIf (TenbaLv + 0.00001 < wL(0)) And (wL(1) + 0.00001 < TeimenLv) Then
                    Dim p_ As Integer = 0
                    ErrMsg += ta2(p_) + "浮力水位[" + Format(wL(p_), "0.000") + "]が範囲(設置高～天端高)外です：【水位】" + vbCrLf
                    p_ = 1
                    ErrMsg += ta2(p_) + "浮力水位[" + Format(wL(p_), "0.000") + "]が範囲(設置高～天端高)外です：【水位】" + vbCrLf
                ElseIf (wL(0) + 0.00001 < TeimenLv) And (TenbaLv + 0.00001 < wL(1)) Then
                    Dim p_ As Integer = 0
                    ErrMsg += ta2(p_) + "浮力水位[" + Format(wL(p_), "0.000") + "]が範囲(設置高～天端高)外です：【水位】" + vbCrLf
                    p_ = 1
                    ErrMsg += ta2(p_) + "浮力水位[" + Format(wL(p_), "0.000") + "]が範囲(設置高～天端高)外です：【水位】" + vbCrLf
                End If
            End If
        Next i

        ' A selected case with element 8 on and element 7 not equal to 1 is accepted only when
        ' Yo.Siki(i) is 1.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                If Kento(i).P(8) <> 0 Then
                    If Kento(i).P(7) <> 1 Then
                        If Yo.Siki(i) <> 1 Then
                            ErrMsg = ErrMsg + "【揚圧力】－【算定方式】が入力値以外で" & vbCrLf
                            ErrMsg = ErrMsg + "波圧[-]、揚圧力[○]にはできません：【検討ケース" & i + 1 & "】" & vbCrLf
                        End If
                    End If
                End If
            End If
        Next i


        ' Pile conditions, checked only when Jo.KisoPtn is 1. The per-row checks loop over
        ' Kui.RetuN rows and label each offending row with ta.
        If Jo.KisoPtn = 1 Then
            '杭条件のチェック
            Dim sKeisiki() As String = {"変位法", "フレーム計算", "チャンの方法", "C型地盤", "S型地盤", Nothing}
            If Kui.Ec < 0.01 Then
                ErrMsg = ErrMsg & "ヤング係数Ecが未入力です" & vbCrLf
                ErrMsg = ErrMsg & "：【設計条件】－【杭式】" & vbCrLf
            End If

            If Kui.JyudanKankaku < 0.0001 Then
                ErrMsg = ErrMsg & "杭縦断方向間隔>0としてください" & vbCrLf
                ErrMsg = ErrMsg & "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            '2014 1027 追加
            For ii = 1 To Kui.RetuN - 1
                If Kui.JyudanKuiHon(ii) < 0.0001 Then
                    ErrMsg = ErrMsg + "杭縦断方向間隔における杭本数>0としてください" & vbCrLf
                    ErrMsg = ErrMsg + ta(ii) & "：【杭条件】－【杭寸法】" & vbCrLf
                End If
            Next ii

            ErrMsg2 = ""
            ErrCtr = 0
            For ii = 0 To Kui.RetuN - 1
                If Kui.fnlKuiChou(ii) < 0.0001 Then
                    ErrCtr = 1
                    ErrMsg2 = ErrMsg2 + ta(ii)
                End If
            Next ii
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "杭長>0としてください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If


            ErrMsg2 = ""
            ErrCtr = 0
            For ii = 0 To Kui.RetuN - 1
                ' Zero spacing is allowed. Only values below -0.0001 are rejected.
                If Kui.KuiKankaku(ii) < -0.0001 Then
                    ErrCtr = 1
                    ErrMsg2 = ErrMsg2 + ta(ii)
                End If
            Next ii
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "杭間隔≧0としてください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrMsg2 = ""
            ErrCtr = 0
            For ii = 0 To Kui.RetuN - 1
                ' Applies only to rows that have a joint (PrnKui.TugiteUmu1 = 1). The joint must
                ' sit more than 0.0001 short of the pile length; for example, length 20 with the
                ' joint at 20 fails because 19.9999 ≤ 20.
                If PrnKui.TugiteUmu1(ii) = 1 AndAlso Kui.fnlKuiChou(ii) - 0.0001 <= Kui.Tugiteiti(ii) Then
                    ErrCtr = 1
                    ErrMsg2 = ErrMsg2 + ta(ii)
                End If
            Next ii
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "継手位置(長さ)＜杭長としてください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ' Kui.KouzaiPtn 0 checks outer diameter, thickness and, for jointed rows, the joint
            ' thickness. Any other value checks the four dimensions of the H section. All of these
            ' use a 0.00001 lower limit.
            If Kui.KouzaiPtn = 0 Then
                '鋼管杭寸法入力- 杭径、厚さ
                ErrMsg2 = ""
                ErrCtr = 0
                For ii = 0 To Kui.RetuN - 1
                    If Kui.K_GaikeiValue(ii) < 0.00001 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg + "杭径>0としてください" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrMsg2 = ""
                ErrCtr = 0
                For ii = 0 To Kui.RetuN - 1
                    If Kui.K_Atusa1Value(ii) < 0.00001 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg + "厚さ>0としてください" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrMsg2 = ""
                ErrCtr = 0
                For ii = 0 To Kui.RetuN - 1
                    If PrnKui.TugiteUmu1(ii) = 1 And Kui.K_Atusa2Value(ii) < 0.00001 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg + "継手杭厚さ>0としてください" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
                End If
            Else
                'H形鋼杭入力－ 高さ、幅、ウェブ幅、フランジ幅
                ErrMsg2 = ""
                ErrCtr = 0
                For ii = 0 To Kui.RetuN - 1
                    If Kui.H_Takasa(ii) < 0.00001 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg + "高さ>0としてください" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrMsg2 = ""
                ErrCtr = 0
                For ii = 0 To Kui.RetuN - 1
                    If Kui.H_Haba(ii) < 0.00001 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg + "幅>0としてください" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrMsg2 = ""
                ErrCtr = 0
                For ii = 0 To Kui.RetuN - 1
                    If Kui.H_Web(ii) < 0.00001 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg + "ウェブ幅>0としてください" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrMsg2 = ""
                ErrCtr = 0
                For ii = 0 To Kui.RetuN - 1
                    If Kui.H_Flange(ii) < 0.00001 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg + "フランジ幅>0としてください" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
                End If

            End If

            '2015/07/23
            ErrMsg2 = ""
            ErrCtr = 0
            ' Material codes 2 and 3 in either KuiPtn1 or KuiPtn2 are rejected under Kento方法 1
            ' and, separately, for KouzaiPtn 1. These are four separate blocks, so one row can
            ' appear under up to four headings.
            If Jo.Kento方法 = 1 Then
                For ii = 0 To Kui.RetuN - 1
                    If Kui.KuiPtn1(ii) = 2 Or Kui.KuiPtn2(ii) = 2 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
            End If
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "部分係数法(H19港湾基準)では(SM490Y相当)は選択できません" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrMsg2 = ""
            ErrCtr = 0
            If Kui.KouzaiPtn = 1 Then
                For ii = 0 To Kui.RetuN - 1
                    If Kui.KuiPtn1(ii) = 2 Or Kui.KuiPtn2(ii) = 2 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
            End If
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "H形鋼杭では(SM490Y相当)は選択できません" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrMsg2 = ""
            ErrCtr = 0
            If Jo.Kento方法 = 1 Then
                For ii = 0 To Kui.RetuN - 1
                    If Kui.KuiPtn1(ii) = 3 Or Kui.KuiPtn2(ii) = 3 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
            End If
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "部分係数法(H19港湾基準)では(SM570相当)は選択できません" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrMsg2 = ""
            ErrCtr = 0
            If Kui.KouzaiPtn = 1 Then
                For ii = 0 To Kui.RetuN - 1
                    If Kui.KuiPtn1(ii) = 3 Or Kui.KuiPtn2(ii) = 3 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
            End If
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "H形鋼杭では(SM570相当)は選択できません" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrMsg2 = ""
            ErrCtr = 0
            For ii = 0 To Kui.RetuN - 1
                ' The absolute angle may reach 30 exactly. Only values above 30.0001 are listed.
                If Math.Abs(Kui.fnlKeisyakaku(ii)) > 30 + 0.0001 Then
                    ErrCtr = 1
                    ErrMsg2 = ErrMsg2 + ta(ii)
                End If
            Next ii
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "傾斜角≦±30としてください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrMsg2 = ""
            ErrCtr = 0
            For ii = 0 To Kui.RetuN - 1
                ' A jointed row also needs a joint position above 0.0001. Together with the
                ' earlier check, this keeps the joint strictly inside the pile.
                If PrnKui.TugiteUmu1(ii) = 1 And Kui.Tugiteiti(ii) < 0.0001 Then
                    ErrCtr = 1
                    ErrMsg2 = ErrMsg2 + ta(ii)
                End If
            Next ii
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "継手位置>0としてください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrMsg2 = ""
            ErrCtr = 0
            For ii = 0 To Kui.RetuN - 1
                ' Each row's Young's modulus must be at least 0.01. Rows below that are grouped
                ' under one heading.
                If Kui.YoungKui(ii) < 0.01 Then
                    ErrCtr = 1
                    ErrMsg2 = ErrMsg2 + ta(ii)
                End If
            Next ii
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "杭のヤング係数>0としてください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭寸法】" & vbCrLf
            End If
            ' Under Kento方法 2 with CalPtn 0 or 1, ATypeInput 1 is rejected. ATypeInput 2 requires
            ' the bearing check for the current base type to be on.
            If Jo.Kento方法 = 2 And (Kui.CalPtn = 0 Or Kui.CalPtn = 1) Then
                If Kui.ATypeInput = 1 Then
                    ErrMsg = ErrMsg + "部分係数法(H30港湾基準)で杭の軸方向バネ定数Kvの係数aに「H24道路橋示方書」は選択できません" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【計算条件】" & vbCrLf
                End If
            End If
            If Kui.ATypeInput = 2 Then
                If Jo.SijiSw(Jo.KisoPtn) = 0 Then
                    ErrMsg = ErrMsg + "杭の軸方向バネ定数Kvの係数aに「H29道路橋示方書」を選択するには支持力の検討が必須です" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【計算条件】－【共通】" & vbCrLf
                End If
            End If

            ' The combination of CalPtn 1, 仮想固定点法Sw 1 and TugiMmax2Sw 1 is rejected as a whole,
            ' and the text asks that one of them be changed.
            If Kui.CalPtn = 1 And Kui.仮想固定点法Sw = 1 And Kui.TugiMmax2Sw = 1 Then
                ErrMsg = ErrMsg + "仮想固定点法では継手位置≧1/2Maxの検討は無効です" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "どちらかを変更してください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【計算条件】－【共通】または【杭条件】－【計算条件】" & vbCrLf
            End If

            ' With the bearing check on, Siji_DasetuPtn 3 is rejected under Kento方法 1 or 2.
            If Jo.SijiSw(Jo.KisoPtn) = 1 AndAlso (Jo.Kento方法 = 1 OrElse Jo.Kento方法 = 2) Then
                If Kui.Siji_DasetuPtn = 3 Then
                    ErrMsg = ErrMsg + "部分係数法では埋込杭は選択できません" & vbCrLf
                    ErrMsg = ErrMsg + "：【支持力】－【杭式】" & vbCrLf
                End If
            End If

            If Jo.SijiSw(Jo.KisoPtn) = 1 Then
                If Jo.Kento方法 = 2 Then
                    ' Under Kento方法 2, only Siji_DasetuPtn 0, 4, 5 and 6 are accepted. A value of
                    ' 3 under method 2 therefore produces both this message and the previous one.
                    If Not (Kui.Siji_DasetuPtn = 0 _
                       OrElse Kui.Siji_DasetuPtn = 5 _
                       OrElse Kui.Siji_DasetuPtn = 4 _
                       OrElse Kui.Siji_DasetuPtn = 6) Then
                        ErrMsg = ErrMsg + "部分係数法(H30港湾基準)で選択可能な打設工法は以下となります" & vbCrLf _
                                        + "「打込工法-打撃工法(港湾基準)」" & vbCrLf _
                                        + "「中堀工法(H29道路橋示方書)」" & vbCrLf _
                                        + "「ジャイロプレス(回転切削圧入)工法 qd=60N」" & vbCrLf _
                                        + "「ジャイロプレス(回転切削圧入)工法 qd=4500」" & vbCrLf
                        ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【計算条件】" & vbCrLf
                    End If
                End If

                ' For Siji_DasetuPtn 2: sub-options 0 to 2 need Siji_N1 in every row, option 0
                ' also needs Siji_a, and option 5 needs only Siji_qu.
                If Kui.Siji_DasetuPtn = 2 Then
                    If Kui.Siji_NakahoriPtnH24 = 0 OrElse
                            Kui.Siji_NakahoriPtnH24 = 1 OrElse
                            Kui.Siji_NakahoriPtnH24 = 2 Then
                        'H24中堀式の入力(N値)
                        ErrMsg2 = ""
                        ErrCtr = 0
                        For ii = 0 To Kui.RetuN - 1
                            If Kui.Siji_N1(ii) < 0.01 Then
                                ErrCtr = 1
                                ErrMsg2 = ErrMsg2 + ta(ii)
                            End If
                        Next ii
                        If ErrCtr = 1 Then
                            ErrMsg = ErrMsg + "杭先端地盤抵抗N値が未入力です" & vbCrLf
                            ErrMsg = ErrMsg + ErrMsg2 + "：【支持力】－【杭式】" & vbCrLf
                        End If
                    End If

                    If Kui.Siji_NakahoriPtnH24 = 0 Then
                        'H24中堀式の入力(a)
                        ErrMsg2 = ""
                        ErrCtr = 0
                        For ii = 0 To Kui.RetuN - 1
                            If Kui.Siji_a(ii) < 0.001 Then
                                ErrCtr = 1
                                ErrMsg2 = ErrMsg2 + ta(ii)
                            End If
                        Next ii
                        If ErrCtr = 1 Then
                            ErrMsg = ErrMsg + "支持層への換算根入れ／杭径aが未入力です" & vbCrLf
                            ErrMsg = ErrMsg + ErrMsg2 + "：【支持力】－【杭式】" & vbCrLf
                        End If
                    End If

                    If Kui.Siji_NakahoriPtnH24 = 5 Then
                        'H29中堀式の入力(qu)
                        ErrMsg2 = ""
                        ErrCtr = 0
                        For ii = 0 To Kui.RetuN - 1
                            If Kui.Siji_qu(ii) < 0.001 Then
                                ErrCtr = 1
                                ErrMsg2 = ErrMsg2 + ta(ii)
                            End If
                        Next ii
                        If ErrCtr = 1 Then
                            ErrMsg = ErrMsg + "一軸圧縮強度quが未入力です" & vbCrLf
                            ErrMsg = ErrMsg + ErrMsg2 + "：【支持力】－【杭式】" & vbCrLf
                        End If
                    End If
                End If

                ' For Siji_DasetuPtn 5, every row and every condition slot with Get_Jou not equal
                ' to -1 is scanned. Any layer set with KuiSyu 1 is listed as row plus condition
                ' label, one per line. Siji_N1 is then required as well, just as for type 2.
                If Kui.Siji_DasetuPtn = 5 Then
                    'H29中堀式の制限：摩擦杭選択不可
                    ErrMsg2 = ""
                    ErrCtr = 0
                    For ii = 0 To Kui.RetuN - 1
                        For jj = 0 To 2
                            If Get_Jou(jj) <> -1 Then
                                If Dositu_Input(ii, jj).KuiSyu = 1 Then
                                    ErrCtr = 1
                                    ErrMsg2 = ErrMsg2 + ta(ii) + taa(jj) + vbCrLf
                                End If
                            End If
                        Next jj
                    Next ii
                    If ErrCtr = 1 Then
                        ErrMsg = ErrMsg + "中堀工法(H29道路橋示方書)では摩擦杭は検討できません" & vbCrLf
                        ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
                    End If

                    'H29中堀式の入力(N値)は、H29の場合も必須
                    ErrMsg2 = ""
                    ErrCtr = 0
                    For ii = 0 To Kui.RetuN - 1
                        If Kui.Siji_N1(ii) < 0.01 Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 + ta(ii)
                        End If
                    Next ii
                    If ErrCtr = 1 Then
                        ErrMsg = ErrMsg + "杭先端地盤抵抗N値が未入力です" & vbCrLf
                        ErrMsg = ErrMsg + ErrMsg2 + "：【支持力】－【杭式】" & vbCrLf
                    End If

                End If

            End If

            ' Checked only when KT_RootSw is 1. Embedment lengths below 10 are listed, and the
            ' message gives this limit in millimetres.
            If Kui.KT_RootSw = 1 Then
                '杭頭部
                '杭頭部交差ー埋込長＝0
                ErrMsg2 = ""
                ErrCtr = 0
                For ii = 0 To Kui.RetuN - 1
                    If Kui.KT_Umekomi_L(ii) < 10 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next ii
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg + "埋込長が10mm未満です" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭頭部】" & vbCrLf
                End If

                '根移行法を選択しと押込側、引抜側-(有効厚)＝0
                If Jo.Kento方法 = 0 AndAlso
                    Kui.KT_KentoSw安全(0) = 1 AndAlso
                    ((Kui.KouzaiPtn = 0) Or Kui.KT_TeiDanSw = 1) Then
                    ErrMsg2 = ""
                    ErrCtr = 0
                    For ii = 0 To Kui.RetuN - 1
                        If Kui.KT_Osikomi_D(ii) < 0.01 Or Kui.KT_Hikinuki_D(ii) < 0.01 Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 + ta(ii)
                        End If
                    Next ii
                    If ErrCtr = 1 Then
                        ErrMsg = ErrMsg + "押込有効厚または引抜有効厚が未入力です" & vbCrLf
                        ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【杭頭部】" & vbCrLf
                    End If

                End If

                'H形鋼杭の時に 結合方法Bは選択不可
                If Jo.Kento方法 = 0 AndAlso
                    Kui.KT_AB = 1 And
                    Kui.KouzaiPtn = 1 Then
                    ErrMsg = ErrMsg + "杭頭部の結合方法BはH形鋼杭では選択できません" & vbCrLf
                    ErrMsg = ErrMsg + "【設計条件】－【杭式】または【杭条件】－【杭頭部】" & vbCrLf
                End If
            End If

            '杭諸元直接入力:杭諸元の直接入力がされていない場合
            If KuiSyogen_InputSw = 1 Then
                Dim ErrCtr2 As Integer = 0
                Dim ta3 As String = ""
                For i = 0 To Kui.RetuN - 1
                    If KuiSyogen_Input(i).NN < 1 Then
                        If ErrCtr2 = 0 Then
                            ta3 = ta3 + (i + 1).ToString + "列目"
                        Else
                            ta3 = ta3 + "," + (i + 1).ToString + "列目"
                        End If
                        ErrCtr2 = 1
                    End If
                Next i
                If ErrCtr2 = 1 Then
                    ErrMsg = ErrMsg + "杭諸元の直接入力がされていません" & vbCrLf
                    ErrMsg = ErrMsg + "該当列[" + ta3 + "]：【杭条件】－【杭寸法】－【直接入力詳細】" & vbCrLf
                End If
            End If

            '杭諸元直接入力：(標高)降順で入力されていないとエラー
            If KuiSyogen_InputSw = 1 Then
                ErrMsg2 = ""
                ErrCtr = 0
                For i = 0 To Kui.RetuN - 1
                    ' The first comparison uses KP(0).PA.Y in place of DL(0), so DL(1) must lie
                    ' below that level and DL(0) itself is never compared. For example, with a top
                    ' level of -3 and DL = {-3, -4, -4}, the step from -4 to -4 fails. Exit For
                    ' lists each row at most once, and a row with NN of 1 or less is never
                    ' checked.
                    For j = 0 To KuiSyogen_Input(i).NN - 2
                        Dim k_lvA As Double = KuiSyogen_Input(i).DL(j)
                        Dim k_lvB As Double = KuiSyogen_Input(i).DL(j + 1)
                        If j = 0 Then k_lvA = KP(0).PA.Y
                        If k_lvA - 0.0001 <= k_lvB Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 & "『" & ta(i) & "』"
                            Exit For
                        End If
                    Next j
                Next i
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg & "杭諸元直接入力－変化位置標高は降順で入力してください" & vbCrLf
                    ErrMsg = ErrMsg & ErrMsg2 & "：【杭条件】－【杭寸法】－【直接入力詳細】" & vbCrLf
                End If
            End If

            '杭諸元直接入力：標高入力 <設置高-杭長*cos（杭の傾斜角）を超える入力があるとエラー
            If KuiSyogen_InputSw = 1 Then
                ErrMsg2 = ""
                ErrCtr = 0
                For i = 0 To Kui.RetuN - 1
                    ' kLv is the tip level: KP(0).PA.Y minus the pile length times the cosine of
                    ' the angle, passed through funMarume with 0.001. For example, top -3, length
                    ' 20 and angle 0 give -23, while a 30-degree angle gives about -3 - 17.32 =
                    ' -20.32. Any entered level at or below kLv + 0.0001 lists the row.
                    Dim rad As Double = KyohekiCal1.Radians(Kui.fnlKeisyakaku(i))

                    Dim kLv As Double = funMarume(KP(0).PA.Y - Cos(rad) * Kui.fnlKuiChou(i), 0.001, 0) '2014.11.13標高点 追加

                    For j = 0 To KuiSyogen_Input(i).NN - 1
                        If KuiSyogen_Input(i).DL(j) <= kLv + 0.0001 Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 & "『" & ta(i) & "』"
                            Exit For
                        End If
                    Next j
                Next i
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg & "杭諸元直接入力－杭長を超える変化位置標高があります" & vbCrLf
                    ErrMsg = ErrMsg & ErrMsg2 & "：【杭条件】－【杭寸法】－【直接入力詳細】" & vbCrLf
                End If
            End If

            ' With CalPtn 1 and 仮想固定点法Sw 1, SentanPtn_F must be 0.
            If Kui.CalPtn = 1 AndAlso
               Kui.仮想固定点法Sw = 1 And
               Kui.SentanPtn_F <> 0 Then

                ErrMsg = ErrMsg + "仮想固定点法では杭先端支持条件は固定を選択してください" + vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【設計条件】－【杭式】" + vbCrLf
            End If

            ' With the bearing check for index 1 on and direct pile input active, Siji_KuiWAutoSW
            ' values 0 and 2 are rejected.
            If Jo.SijiSw(1) = 1 AndAlso
                 KuiSyogen_InputSw = 1 AndAlso
                 (Kui.Siji_KuiWAutoSW = 0 OrElse Kui.Siji_KuiWAutoSW = 2) Then
                ErrMsg = ErrMsg + "杭諸元直接入力では支持力の杭重量に腐食前は選択できません" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【支持力】－【杭式】" & vbCrLf
            End If

            '2017_0906 改正対応------- 

            If Kui.ATypeInput = 1 AndAlso Kui.Siji_DasetuPtn = 5 Then
                ErrMsg = ErrMsg + "杭の軸方向バネ定数Kvの係数aオプションの「H24道路橋示方書」は打設工法「中堀工法(H29道路橋示方書)」" _
                        + "では選択できません" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【計算条件】" & vbCrLf
            End If

            If Kui.ATypeInput = 2 AndAlso Kui.Siji_DasetuPtn <> 5 Then
                ErrMsg = ErrMsg + "杭の軸方向バネ定数Kvの係数aオプションの「H29道路橋示方書」は打設工法「中堀工法(H29道路橋示方書)」" _
                        + "でしか選択できません" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【杭条件】－【計算条件】" & vbCrLf
            End If

        End If

        ' Sheet-pile conditions, checked only when Jo.KisoPtn is 2. The section checks look only
        ' at element 0 and use 0.1 as the lower limit.
        If Jo.KisoPtn = 2 Then
            If Kui.RetuN >= 2 Then
                ErrMsg = ErrMsg + "矢板式では複数の杭列数は設定できません：【設計条件】－【矢板式】" & vbCrLf
            End If

            If Yaita.YaitaChou < 0.0001 Then
                ErrMsg = ErrMsg + "矢板長>0としてください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【矢板条件】－【矢板条件】" & vbCrLf
            End If
            '2014.12.02
            If Jo.Kento方法 = 1 Then
                ErrMsg = ErrMsg + "矢板式では部分係数法(H19港湾基準)は設定できません：【設計条件】－【共通】" & vbCrLf
            End If
            '矢板ヤング係数
            If Yaita.YanguK < 0.01 Then
                ErrMsg = ErrMsg + "矢板のヤング係数>0としてください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【設計条件】－【矢板式】" & vbCrLf
            End If
            ' Keisiki 1 requires a name and four section properties. Keisiki 2 requires an outer
            ' diameter and a thickness.
            If Yaita.Keisiki = 1 Then
                '鋼矢板入力
                If Yaita.Kxx.nm(0) = "" Then
                    ErrMsg = ErrMsg + "鋼矢板入力値の矢板名称が未入力です：【矢板条件】－【矢板条件】" & vbCrLf
                End If

                If Yaita.Kxx.W(0) < 0.1 Then
                    ErrMsg = ErrMsg + "鋼矢板入力値の矢板の幅が未入力です：【矢板条件】－【矢板条件】" & vbCrLf
                End If

                If Yaita.Kxx.m_A(0) < 0.1 Then
                    ErrMsg = ErrMsg + "鋼矢板入力値の断面積が未入力です：【矢板条件】－【矢板条件】" & vbCrLf
                End If

                If Yaita.Kxx.II(0) < 0.1 Then
                    ErrMsg = ErrMsg + "鋼矢板入力値の断面二次モーメントが未入力です：【矢板条件】－【矢板条件】" & vbCrLf
                End If

                If Yaita.Kxx.ZZ(0) < 0.1 Then
                    ErrMsg = ErrMsg + "鋼矢板入力値の断面係数が未入力です：【矢板条件】－【矢板条件】" & vbCrLf
                End If
            End If
            If Yaita.Keisiki = 2 Then
                '鋼管矢板入力
                If Yaita.Y_GaikeiInput < 0.1 Then
                    ErrMsg = ErrMsg + "鋼管矢板入力値の外径が未入力です：【矢板条件】－【矢板条件】" & vbCrLf
                End If

                If Yaita.Y_AtusaInput < 0.1 Then
                    ErrMsg = ErrMsg + "鋼管矢板入力値の厚さが未入力です：【矢板条件】－【矢板条件】" & vbCrLf
                End If
            End If
        End If

        ' Runs for every non-zero base type, so both the pile and the sheet-pile inputs pass
        ' through these shared pile and soil checks.
        If Jo.KisoPtn <> 0 Then

            '杭式の設定

            '杭式。矢板式では必須ではないので選択されていない場合を考慮
            Dim sKeisiki() As String = {"変位法", "フレーム計算", "チャンの方法", "C型地盤", "S型地盤", Nothing}
            'Kui.CalPtn = 0 変位
            'Kui.CalPtn = 1 フレーム
            'Kui.CalPtn = 2 チャン
            'Kui.CalPtn = 3 C型地盤
            'Kui.CalPtn = 4 S型地盤
            If (Kui.CalPtn = 2 Or Kui.CalPtn = 3 Or Kui.CalPtn = 4) And Kui.RetuN >= 2 Then
                ErrMsg = ErrMsg + sKeisiki(Kui.CalPtn) + "では" + vbCrLf
                ErrMsg = ErrMsg + "複数の杭列数は設定できません：【設計条件】－【杭式】" & vbCrLf
            End If
            'Kui.BanatuForFrameSw 0,1 0は自動1は入力
            If Kui.CalPtn = 1 AndAlso
               Kui.BanatuForFrameSw = 1 AndAlso
               Kui.BanatuForFrameValue < 0.001 Then
                ErrMsg = ErrMsg + "フレーム解析に使用する版厚が0以下です：【設計条件】－【杭式】" & vbCrLf
            End If

            '腐食

            '腐食範囲が下降順に入力されていない場合
            ErrCtr = 0
            ErrMsg2 = ""
            ' Each row's upper levels must fall by more than 0.0001 from one range to the next.
            ' For example, {-3, -3.00005} fails because -3 ≤ -2.99995. Every failing pair adds the
            ' row label again.
            For ii = 0 To Kui.RetuN - 1
                For jj = 0 To Fusyoku_Input(ii).np - 2
                    If Fusyoku_Input(ii).StLv(jj) <= Fusyoku_Input(ii).StLv(jj + 1) + 0.0001 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                Next
            Next
            If ErrCtr = 1 Then
                ErrMsg += "腐食範囲－範囲上限標高は降順で入力してください" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【腐食】" & vbCrLf
            End If
            '腐食範囲上限標高が検討点（設置高）より上に入力されているとエラー
            ErrCtr = 0
            ErrMsg2 = ""
            ' The first range must start at or below KP(0).PA.Y plus 0.0001. The empty Then branch
            ' is the accepted case, and rows with no ranges are skipped.
            Dim Hkentenlv As Double = KP(0).PA.Y
            For ii = 0 To Kui.RetuN - 1
                If Fusyoku_Input(ii).np > 0 Then
                    If Fusyoku_Input(ii).StLv(0) <= Hkentenlv + 0.0001 Then
                    Else
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + ta(ii)
                    End If
                End If
            Next
            If ErrCtr = 1 Then
                ErrMsg += "腐食範囲－範囲上限標高は設置高(検討点)[" + Format(Hkentenlv, "0.000") + "]以下にしてください" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【腐食】" & vbCrLf
            End If

            '耐用年数は正の整数にしてください
            If Kui.TaiyoNen < 1 Then
                ErrMsg += "耐用年数は正の整数にしてください：【杭条件】－【腐食】" & vbCrLf
            End If

            '電気防食有効年数は正の整数にしてください
            If Kui.DenboNen < 1 Then
                ErrMsg += "電気防食有効年数は正の整数にしてください：【杭条件】－【腐食】" & vbCrLf
            End If

            '電気防食率は正の値にしてください
            If Kui.DenboRitu < 0.001 Then
                ErrMsg += "電気防食率は正の値にしてください：【杭条件】－【腐食】" & vbCrLf
            End If

            '土質
            '支持のみを検討するときに土質が入力されていない場合 プリントアップがエラーになります
            ErrCtr = 0
            ErrMsg2 = ""
            ' Condition slots where Get_Jou is negative are skipped in all the soil checks. Every
            ' remaining slot in every row needs at least one layer.
            For ii = 0 To Kui.RetuN - 1
                For jj = 0 To 2
                    If Get_Jou(jj) < 0 Then Continue For
                    If Dositu_Input(ii, jj).ns < 1 Then
                        ErrCtr = 1
                        ErrMsg2 = ErrMsg2 + "『" + ta(ii) + taa(jj) + "』"
                    End If
                Next
            Next
            If ErrCtr = 1 Then
                ErrMsg += "土質条件が未入力です" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
            End If

            '土質条件があるが、杭が、地表面に届いてない場合
            ErrCtr = 0
            ErrMsg2 = ""
            ' When the top of the first layer lies below TeimenLv, the vertical reach of the pile
            ' (length times the cosine of the angle) must exceed the gap. For example, TeimenLv
            ' -5, first layer top -25, length 20 and angle 0 give a gap of 20 against a reach of
            ' 20, so the row is listed. An empty slot or a zero length leaves the slot loop for
            ' that row, so its later slots are not checked.
            For ii = 0 To Kui.RetuN - 1
                For jj = 0 To 2
                    If Get_Jou(jj) < 0 Then
                        Continue For
                    End If
                    If Dositu_Input(ii, jj).ns < 1 Or Kui.fnlKuiChou(ii) < 0.0001 Then
                        Exit For
                    End If

                    If TeimenLv <= Dositu_Input(ii, jj).hh(0) Then
                    Else
                        Dim t_kairi As Double = TeimenLv - Dositu_Input(ii, jj).hh(0)
                        Dim t_kuiMH As Double = Kui.fnlKuiChou(ii) * Cos(KyohekiCal1.Radians(Kui.fnlKeisyakaku(ii)))
                        If t_kairi >= t_kuiMH Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 + "『" + ta(ii) + taa(jj) + "』"
                        End If

                    End If
                Next
            Next
            If ErrCtr = 1 Then
                ErrMsg += "杭が地表面に届いていません" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【杭寸法】か【土質条件】" & vbCrLf
            End If

            '土質条件があるが、上部の上限標高が降順に入力されていない場合
            ErrCtr = 0
            ErrMsg2 = ""
            ' Layer tops within each slot must fall by more than 0.0001 between neighbours.
            For ii = 0 To Kui.RetuN - 1
                For jj = 0 To 2
                    If Get_Jou(jj) < 0 Then Continue For

                    For kk = 0 To Dositu_Input(ii, jj).ns - 2
                        If Dositu_Input(ii, jj).hh(kk) <= Dositu_Input(ii, jj).hh(kk + 1) + 0.0001 Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 + "『" + ta(ii) + taa(jj) + "』"
                        End If
                    Next
                Next
            Next
            If ErrCtr = 1 Then
                ErrMsg += "土質条件－層上限の標高は降順で入力してください" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
            End If

            'Kh直接入力がONでKhが未入力のときエラー
            ErrCtr = 0
            ErrMsg2 = ""
            ' The Ksw code for each layer decides which value must be present: 1 needs Kh, 2 to 4
            ' need nn, 5 needs ee, and 6 relies on the shared Kui.XofKh6 checked further down.
            For ii = 0 To Kui.RetuN - 1
                For jj = 0 To 2
                    If Get_Jou(jj) < 0 Then Continue For

                    For kk = 0 To Dositu_Input(ii, jj).ns - 1
                        If Dositu_Input(ii, jj).Ksw(kk) = 1 And
                           Dositu_Input(ii, jj).Kh(kk) < 0.01 Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 + "『" + ta(ii) + taa(jj) + "-" + (kk + 1).ToString + "層』"
                        End If
                    Next
                Next
            Next
            If ErrCtr = 1 Then
                ErrMsg += "土質条件－Kh直接入力が指定されていますが値が未入力です" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
            End If

            'N値直接入力がONでN値が未入力のときエラー
            ErrCtr = 0
            ErrMsg2 = ""
            For ii = 0 To Kui.RetuN - 1
                For jj = 0 To 2
                    If Get_Jou(jj) < 0 Then Continue For

                    For kk = 0 To Dositu_Input(ii, jj).ns - 1
                        If (Dositu_Input(ii, jj).Ksw(kk) = 2 Or Dositu_Input(ii, jj).Ksw(kk) = 3 Or Dositu_Input(ii, jj).Ksw(kk) = 4) And
                           Dositu_Input(ii, jj).nn(kk) < 0.01 Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 + "『" + ta(ii) + taa(jj) + "-" + (kk + 1).ToString + "層』"
                        End If
                    Next
                Next
            Next
            If ErrCtr = 1 Then
                ErrMsg += "土質条件－N値が未入力です" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
            End If

            '変形係数E0直接入力がONでE0が未入力のときエラー
            ErrCtr = 0
            ErrMsg2 = ""
            For ii = 0 To Kui.RetuN - 1
                For jj = 0 To 2
                    If Get_Jou(jj) < 0 Then Continue For

                    For kk = 0 To Dositu_Input(ii, jj).ns - 1
                        If Dositu_Input(ii, jj).Ksw(kk) = 5 And
                           Dositu_Input(ii, jj).ee(kk) < 0.01 Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 + "『" + ta(ii) + taa(jj) + "-" + (kk + 1).ToString + "層』"
                        End If
                    Next
                Next
            Next
            If ErrCtr = 1 Then
                ErrMsg += "土質条件－変形係数E0が未入力です" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
            End If

            '粘着力C0,粘着係数k,N値 いづれか入力されていないと エラーCtr
            ErrCtr = 0
            ErrMsg2 = ""
            For ii = 0 To Kui.RetuN - 1
                For jj = 0 To 2
                    If Get_Jou(jj) < 0 Then Continue For

                    For kk = 0 To Dositu_Input(ii, jj).ns - 1
                        ' A layer is listed only when C0, nn and Ckoubai are all effectively zero.
                        ' Any one nonzero value is enough to pass.
                        If Math.Abs(Dositu_Input(ii, jj).C0(kk)) < 0.0001 And
                           Dositu_Input(ii, jj).nn(kk) < 0.01 AndAlso
                           Math.Abs(Dositu_Input(ii, jj).Ckoubai(kk)) < 0.0001 Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 + "『" + ta(ii) + taa(jj) + "-" + (kk + 1).ToString + "層』"
                        End If
                    Next
                Next
            Next
            If ErrCtr = 1 Then
                ErrMsg += "土質条件－粘着力C0,粘着勾配K,N値がすべて0です。いずれかは入力してください" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
            End If

            ' C-type and S-type analysis read the value selected by their pattern index from
            ' KcInput or KsInput, which must be at least 0.001.
            If Kui.CalPtn = 3 AndAlso Kui.KcInput(Kui.KcPtn) < 0.001 Then
                ErrMsg += "土質条件－C型地盤(Kc)が0です" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
            End If
            If Kui.CalPtn = 4 AndAlso Kui.KsInput(Kui.KsPtn) < 0.001 Then
                ErrMsg += "土質条件－S型地盤(Ks)が0です" & vbCrLf
                ErrMsg += ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
            End If

            '土質条件 qu(N/mm2)=N/X のXが0の場合
            ErrCtr = 0
            ' A zero Kui.XofKh6 matters only if some layer uses Ksw 6. Any number of such layers
            ' gives a single message.
            If Math.Abs(Kui.XofKh6) < 0.0001 Then
                For ii = 0 To Kui.RetuN - 1
                    For jj = 0 To 2
                        If Get_Jou(jj) < 0 Then Continue For

                        For kk = 0 To Dositu_Input(ii, jj).ns - 1
                            If Dositu_Input(ii, jj).Ksw(kk) = 6 Then
                                ErrCtr = 1
                            End If
                        Next
                    Next
                Next
                If ErrCtr = 1 Then
                    ErrMsg += "qu(N/mm2)=N/XのXが0です" & vbCrLf
                    ErrMsg += ErrMsg2 + "：【杭条件】－【土質条件】" & vbCrLf
                End If
            End If

            '2017_0906 改正対応-----
            If Kui.Siji_DasetuPtn = 6 Then
                ' Inside the KisoPtn = 1 test, the inner OrElse reduces to KouzaiPtn <> 0. The
                ' message therefore fires for Siji_DasetuPtn 6 on a non-pipe pile foundation that
                ' has the bearing check on.
                If Jo.KisoPtn = 1 AndAlso
                    Jo.SijiSw(Jo.KisoPtn) = 1 AndAlso
                    (Jo.KisoPtn <> 1 OrElse Kui.KouzaiPtn <> 0) Then
                    ErrMsg += "ジャイロプレス(回転切削圧入)工法qd=4500は鋼管杭のみ選択可です" & vbCrLf
                    ErrMsg += ErrMsg2 + "：【杭条件】－【計算条件】" & vbCrLf
                End If
            End If

            ' Element 22 is accepted only with CalPtn 1. Every selected case that uses it with
            ' another method is listed.
            If Kui.CalPtn <> 1 Then
                ErrMsg2 = ""
                ErrCtr = 0
                For ii = 0 To 9
                    If Kento(ii).Sw <> 0 Then
                        If Kento(ii).P(22) <> 0 Then
                            ErrCtr = 1
                            ErrMsg2 = ErrMsg2 + "『" + "[検討ケース" + (ii + 1).ToString + "]" + "』" & vbCrLf
                        End If
                    End If
                Next
                If ErrCtr = 1 Then
                    ErrMsg = ErrMsg + "他外力杭分布はフレーム計算でのみ有効となります" & vbCrLf
                    ErrMsg = ErrMsg + ErrMsg2 + "：【検討ケース】または【設計条件】－【杭式】/【矢板式】" & vbCrLf
                End If
            End If

            ErrMsg2 = ""
            ErrCtr = 0
            ' For each case using element 22 and each pile row, the PEtc杭分布 L values must fall by
            ' more than 0.0001 at every step. Each failing pair adds the case and row label.
            For ii = 0 To 9
                If Kento(ii).Sw <> 0 Then
                    If Kento(ii).P(22) <> 0 Then
                        For jj = 0 To Kui.RetuN - 1
                            For kk = 0 To PEtc杭分布(ii, jj).NP - 2
                                If PEtc杭分布(ii, jj).L(kk) + 0.0001 <= PEtc杭分布(ii, jj).L(kk + 1) Then
                                    ErrCtr = 1
                                    ErrMsg2 = ErrMsg2 & "『" & "[検討ケース" + (ii + 1).ToString + "]" & "[他外力杭分布" + (jj + 1).ToString + "列目]" & "』" & vbCrLf
                                End If
                            Next
                        Next
                    End If
                End If
            Next
            If ErrCtr = 1 Then
                ErrMsg = ErrMsg + "他外力杭分布のY(標高)は降順で入力してください" & vbCrLf
                ErrMsg = ErrMsg + ErrMsg2 + "：【外力諸元】－【他外力杭分布】" & vbCrLf
            End If
        End If


        'エラーがある時
        If ErrMsg <> "" Then
            MsgBox(ErrMsg + vbCrLf + "データを確認してください！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "データエラー")
            ret = -1
        Else
            ret = 0
        End If
        Return ret


    End Function


End Class
