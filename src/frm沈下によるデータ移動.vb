''' <summary>
''' Lowers every stored elevation in the program's shared data by a settlement amount typed into
''' TxtTinka, then recomputes the wall's extents. Only the OK handler changes data, and only when
''' the entered value's magnitude exceeds 0.0001. It subtracts the value from block, check-point,
''' load, range and input levels held in module-level state. The Ha depths are the exception: they
''' are increased. Cancel sets EndType to 1, while OK sets it to 0 only when data changed, so
''' callers read EndType after the form closes.
''' </summary>
Public Class frm沈下によるデータ移動
    ''' <summary>
    ''' 0 after a settlement was applied, 1 after Cancel. OK with a near-zero value leaves it
    ''' unchanged, which is 0 unless the same instance was cancelled before.
    ''' </summary>
    Public EndType As Integer

    Private Sub frm沈下によるデータ移動_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtTinka.Text = "0.000"
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim i As Integer, j As Integer, k As Integer

        Dim 沈下 As Double

        沈下 = funMarume(Val(TxtTinka.Text), 0.001, 0)


        ' A value such as 0.00005 counts as no settlement. Nothing is shifted, DataFlg is not set
        ' and the form just closes.
        If Math.Abs(沈下) > 0.0001 Then


            'ブロックの座標を移動
            For i = 0 To 19
                If Blk(i).UseFlg <> 0 Then
                    ' A positive settlement lowers the block, e.g. GY 5.000 with 0.250 entered
                    ' becomes 4.750. Unused blocks (UseFlg = 0) are skipped.
                    Blk(i).GY -= 沈下
                End If
            Next

            '検討点
            For i = 0 To 1
                ' PA is the point the calculation uses, also when set by hand (KPSw = 1); PM moves
                ' with it then.
                KP(i).PA.Y -= 沈下
                If KPSw <> 0 Then
                    KP(i).PM.Y -= 沈下
                End If
            Next

            'BlkのY座標変更
            Dim MS As Integer


            For MS = 0 To 3
                For i = 0 To Mb_P(MS).Count - 1
                    ' PointF is a structure, so the list slot is replaced with a new point.
                    ' Assigning to the Y of the copy returned by the indexer would not change the
                    ' list. Y is stored as Single.
                    Mb_P(MS)(i) = New System.Drawing.PointF(Mb_P(MS)(i).X, Mb_P(MS)(i).Y - 沈下)
                Next
            Next

            For MS = 0 To 1
                For i = 0 To Ds_P(MS).Count - 1
                    Ds_P(MS)(i) = New System.Drawing.PointF(Ds_P(MS)(i).X, Ds_P(MS)(i).Y - 沈下)
                Next
            Next


            '刃先高さ
            For i = 0 To 9
                If Kento(i).Sw <> 0 AndAlso Kento(i).P(7) <> 0 Then
                    ' Unlike the coordinates elsewhere, these five values are increased by the
                    ' settlement. Only checks enabled by Sw and P(7) are changed.
                    Ha(i).SH += 沈下
                    Ha(i).L_h += 沈下
                    Ha(i).HDash += 沈下
                    Ha(i).D += 沈下
                    Ha(i).Hb += 沈下
                End If
            Next

            '与条件
            Yo.PZen.Y -= 沈下
            Yo.PKou.Y -= 沈下


            '分布荷重標高補正
            If Doa.DISw = 1 Then
                For i = 0 To 9
                    If Kento(i).Sw <> 0 AndAlso Kento(i).P(5) <> 0 Then
                        '標高計算
                        For j = 0 To Doa.NP(i) - 1
                            Doa.Y(i, j) -= 沈下
                        Next
                    End If
                Next
            End If

            '範囲変更(刃先)上限
            If HanniHa.JogenSw = 1 Then
                ' A range limit is shifted only when its switch is 1, so limits that are not in
                ' use keep their stored value.
                HanniHa.JogenHM -= 沈下
            End If
            '範囲変更(刃先)下限
            If HanniHa.KagenSw = 1 Then
                HanniHa.KagenHM -= 沈下
            End If

            '範囲変更(受働)上限
            If HanniJD.JogenSw = 1 Then
                HanniJD.JogenHM -= 沈下
            End If
            '範囲変更(受働)下限
            If HanniJD.KagenSw = 1 Then
                HanniJD.KagenHM -= 沈下
            End If

            '範囲変更(静水圧)上限
            If HanniSei.JogenSw = 1 Then
                HanniSei.JogenHM -= 沈下
            End If
            '範囲変更(静水圧)下限
            If HanniSei.KagenSw = 1 Then
                HanniSei.KagenHM -= 沈下
            End If

            '範囲変更(動水圧)上限
            If HanniDos.JogenSw = 1 Then
                HanniDos.JogenHM -= 沈下
            End If
            '範囲変更(動水圧)下限
            If HanniDos.KagenSw = 1 Then
                HanniDos.KagenHM -= 沈下
            End If

            '範囲変更(その他土圧など)上限
            If HanniEtcB.JogenSw = 1 Then
                HanniEtcB.JogenHM -= 沈下
            End If
            '範囲変更(その他土圧など)下限
            If HanniEtcB.KagenSw = 1 Then
                HanniEtcB.KagenHM -= 沈下
            End If

            '集中
            For i = 0 To 9
                For j = 0 To 4
                    For k = 0 To 1
                        ' Only slots holding a nonzero load have their level moved. Empty slots
                        ' keep their stored Y.
                        If Math.Abs(PEtc集中(i, j).P(k)) > 0.0001 Then
                            PEtc集中(i, j).Y(k) -= 沈下
                        End If
                    Next
                Next
            Next

            '分布
            For i = 0 To 9
                For j = 0 To 2
                    If PEtc分布H(i, j).NP > 0 Then
                        For k = 0 To PEtc分布H(i, j).NP - 1
                            PEtc分布H(i, j).L(k) -= 沈下
                        Next
                    End If
                    ' The vertical load's Y, like the concentrated loads, only where a load is set.
                    If Math.Abs(PEtc分布V(i, j).P(0)) > 0.0001 OrElse Math.Abs(PEtc分布V(i, j).P(1)) > 0.0001 Then
                        PEtc分布V(i, j).H -= 沈下
                    End If
                Next
                ' Pile loads are shifted for every row up to RETUMAX, not just for enabled checks.
                For j = 0 To RETUMAX - 1
                    For k = 0 To PEtc杭分布(i, j).NP - 1
                        PEtc杭分布(i, j).L(k) -= 沈下
                    Next
                Next
            Next

            'すべり面の標高
            For i = 0 To 1
                ' This writes into data held by another form, so that form's slip-surface levels
                ' stay consistent with the new ground.
                frmBishop出力.SDWOut.SuteTop(i) -= 沈下
            Next


            '増し杭後震度標高設定
            For i = 0 To Kui.RetuN - 1
                If Fusyoku_Input(i).np > 0 Then
                    For j = 0 To Fusyoku_Input(i).np - 1
                        Fusyoku_Input(i).StLv(j) -= 沈下
                    Next
                End If
            Next

            '切梁段数
            For i = 0 To Kui.RetuN - 1
                For j = 0 To 2
                    If Dositu_Input(i, j).ns > 0 Then
                        For k = 0 To Dositu_Input(i, j).ns - 1
                            Dositu_Input(i, j).hh(k) -= 沈下
                        Next
                    End If
                Next
            Next

            '断面表示標高設定
            For i = 0 To Kui.RetuN - 1
                If Kui.DanmenInputN(i) > 0 Then
                    For j = 0 To Kui.DanmenInputN(i) - 1
                        Kui.DanmenInput(i, j) -= 沈下
                    Next
                End If
            Next

            ' Crest and base levels follow the blocks.
            frmTab壁体構成.Mk_Dan_xyminmax(0)
            ' Marks the shared data as modified.
            DataFlg = 1
            EndType = 0
        End If

        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        EndType = 1

        Me.Close()
    End Sub

    Private Sub TxtTinka_Leave(sender As Object, e As EventArgs) Handles TxtTinka.Leave
        ' Val reads the leading number and gives 0 for non-numeric text, so "abc" is shown as
        ' "0.000".
        sender.text = Format(Val(TxtTinka.Text), "0.000")
    End Sub

    Private Sub TxtTinka_MouseDown(sender As Object, e As MouseEventArgs) Handles TxtTinka.MouseDown
        ' Selecting all on click lets a new value replace the old one directly.
        sender.selectall()
    End Sub

End Class
