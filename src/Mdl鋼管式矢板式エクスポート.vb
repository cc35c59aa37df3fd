''' <summary>
''' Chooses, for each of three slots in KoYaExport, which of ten check cases (Kento) to export, then
''' may carry the bottom slot's choice into the top slot. For each slot, only cases with Sw set and
''' a matching Jou are ranked, and KNo receives the winning case index. Slot 0 then takes slot 2's
''' case when it has none or when slot 2 ranks better by the same measure. The function returns -1
''' if no slot holds a case and 0 otherwise.
''' </summary>
Module Mdl鋼管式矢板式エクスポート
    Public Function Set_ExportKNo() As Integer
        Dim i, Jou As Integer
        Dim KK As Double

        For Jou = 0 To 2
            ' KisoPtn 0 ranks by Syousa(i, 0).K1; any other value ranks by Kui結果一覧(i).HeAll.VCal.
            If Jo.KisoPtn = 0 Then
                If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then
                    ' The start value lies above the expected K1 values, so the first matching
                    ' case is taken, and strict < keeps the lower index on ties. Example: K1 4.2
                    ' at i=3 and 3.8 at i=5 gives KNo = 5.
                    KK = 999.999
                    For i = 0 To 9
                        If Kento(i).Sw Then
                            If Kento(i).Jou = Jou Then
                                If Syousa(i, 0).K1 < KK Then
                                    KK = Syousa(i, 0).K1
                                    KoYaExport(Jou).KNo = i
                                End If
                            End If
                        End If
                    Next

                Else
                    ' Other methods keep the case with the largest K1.
                    KK = -999.999
                    For i = 0 To 9
                        If Kento(i).Sw Then
                            If Kento(i).Jou = Jou Then
                                If KK < Syousa(i, 0).K1 Then
                                    KK = Syousa(i, 0).K1
                                    KoYaExport(Jou).KNo = i
                                End If
                            End If

                        End If
                    Next

                End If
            Else
                KK = -999.999
                For i = 0 To 9
                    If Kento(i).Sw Then
                        If Kento(i).Jou = Jou Then
                            If KK < Kui結果一覧(i).HeAll.VCal Then
                                KK = Kui結果一覧(i).HeAll.VCal
                                KoYaExport(Jou).KNo = i
                            End If
                        End If
                    End If
                Next

            End If
        Next

        ' A slot with no matching case keeps whatever KNo it already held, so this test treats a
        ' negative KNo as no case.
        If KoYaExport(0).KNo < 0 And KoYaExport(1).KNo < 0 And KoYaExport(2).KNo < 0 Then
            Set_ExportKNo = -1
            Exit Function
        End If

        ' Slot 1 is never changed after the loop.
        If KoYaExport(2).KNo >= 0 Then                      '最横最下段
            If KoYaExport(0).KNo < 0 Then                  '最上段条件なしの場合、最下段を条件に採用
                KoYaExport(0).KNo = KoYaExport(2).KNo
                GoTo Next0
            End If
        Else
            GoTo Next0
        End If

        ' Same order as the loop: the smaller K1 wins for methods 0 and 1, the larger K1 for
        ' others, and the larger VCal when KisoPtn is not 0.
        If Jo.KisoPtn = 0 Then
            If Jo.Kento方法 = 0 Or Jo.Kento方法 = 1 Then                '入力した根入れ
                If Syousa(KoYaExport(2).KNo, 0).K1 < Syousa(KoYaExport(0).KNo, 0).K1 Then      '最下段の断面算定で根入れ長が長い
                    KoYaExport(0).KNo = KoYaExport(2).KNo
                End If
            Else                                                '極値を求めた算定
                If Syousa(KoYaExport(0).KNo, 0).K1 < Syousa(KoYaExport(2).KNo, 0).K1 Then         '最下段の断面算定で根入れ長が長い
                    KoYaExport(0).KNo = KoYaExport(2).KNo
                End If
            End If
        Else                                        'モーメントの油圧の荷重を求めるとき
            If Kui結果一覧(KoYaExport(0).KNo).HeAll.VCal < Kui結果一覧(KoYaExport(2).KNo).HeAll.VCal Then
                KoYaExport(0).KNo = KoYaExport(2).KNo
            End If

        End If


Next0:
        Set_ExportKNo = 0
    End Function

End Module
