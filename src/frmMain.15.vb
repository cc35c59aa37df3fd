' Copies pile-design input between the shared arrays Dositu_Input, Fusyoku_Input and Kui and the
' GARDENIA_GRID editors, and updates the main form when option buttons change. Each Set_ routine
' formats stored values into grid cells and blanks the rows it does not use. Its matching Get_
' routine ends editing, counts the leading filled rows and parses each cell back with Val and
' funMarume. A Set/Get pair must agree on column order and on the marker strings (○, ×, 支, する),
' because Get decodes only what Set writes. The radio handlers swap the dimension picture and
' enable or disable group boxes to match the chosen calculation method.
Imports As_TreeView
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "*** Module_frmMain ***"
    ''' <summary>
    ''' A negative index on either side returns without touching the grid. The grid must already
    ''' have at least ns rows, because rows 0 to ns-1 are written directly.
    ''' </summary>
    Sub Set_Grid_土質(ByVal Grid As GARDENIA_GRID, ByVal Index1 As Integer, ByVal index2 As Integer)
        If Index1 < 0 Or index2 < 0 Then Exit Sub
        Dim i As Integer
        For i = 0 To Dositu_Input(Index1, index2).ns - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Dositu_Input(Index1, index2).hh(i), "##0.000")          'h
            Grid.Rows(i).Cells(1).Value = Format(Dositu_Input(Index1, index2).C0(i), "##0.000")          'Co
            Grid.Rows(i).Cells(2).Value = Format(Dositu_Input(Index1, index2).Ckoubai(i), "##0.000")     '勾配
            ' Any fsw other than 1 shows ×, and Get stores × as 0. A stored 5, for example, comes
            ' back as 0.
            If Dositu_Input(Index1, index2).fsw(i) = 1 Then
                Grid.Rows(i).Cells(3).Value = "○"                             'f
            Else
                Grid.Rows(i).Cells(3).Value = "×"                             'f
            End If
            Grid.Rows(i).Cells(4).Value = Format(Dositu_Input(Index1, index2).Ksw(i), "0")                 'Ksw
            Grid.Rows(i).Cells(5).Value = Format(Dositu_Input(Index1, index2).nn(i), "##0.0")          'n
            Grid.Rows(i).Cells(6).Value = Format(Dositu_Input(Index1, index2).Kh(i), "##0.0")          'Kh
            Grid.Rows(i).Cells(7).Value = Format(Dositu_Input(Index1, index2).ee(i), "##0.0")          'e
            ' fsmsw has three states: 1 shows ○, 0 shows ×, and any other value shows 支, which Get
            ' stores as 2.
            If Dositu_Input(Index1, index2).fsmsw(i) = 1 Then
                Grid.Rows(i).Cells(8).Value = "○"                            '排泥沈設
            ElseIf Dositu_Input(Index1, index2).fsmsw(i) = 0 Then
                Grid.Rows(i).Cells(8).Value = "×"
            Else
                Grid.Rows(i).Cells(8).Value = "支"
            End If
        Next
        ' Leftover rows are blanked so that values from a previously shown index do not remain.
        ' Get stops counting at the first empty h cell, so these rows are never read back.
        For i = Dositu_Input(Index1, index2).ns To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For k = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(k).Value = ""
            Next
        Next
        ' Column 8 is visible only for index2 = 0.
        If index2 = 0 Then
            Grid.Columns(8).Visible = True
        Else
            Grid.Columns(8).Visible = False
        End If
        Grid.GARDENIA_RowCount = Dositu_Input(Index1, index2).ns
        Grid.Set_GridofCellEditData()
        ' The reference level text box and the pile-type radios on frmTab杭条件 are loaded from the
        ' same record. KuiSyu 0 selects 支持杭, and any other value selects 摩擦杭.
        frmTab杭条件.TxtCo基準高.Text = Format(Dositu_Input(Index1, index2).Co基準高, "##0.000")
        If Dositu_Input(Index1, index2).KuiSyu = 0 Then
            frmTab杭条件.Radio支持杭.Checked = True
        Else
            frmTab杭条件.Radio摩擦杭.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' The result is always 0. An early Exit Function also yields the Integer default of 0.
    ''' </summary>
    Function Get_Grid_土質(ByVal Grid As GARDENIA_GRID, ByVal Index1 As Integer, ByVal index2 As Integer) As Integer
        Dim Return_Value = 0
        If Index1 < 0 Or index2 < 0 Then Exit Function

        ' EndEdit commits a cell that is still being edited, so the value just typed is included
        ' in the read.
        Grid.EndEdit()
        Dim i As Integer
        Dim RaNum As Integer
        RaNum = 0
        ' Counting stops at the first row whose column 0 is empty, so rows after a gap are
        ' dropped. With rows 0 and 1 filled, row 2 empty and row 3 filled, ns becomes 2.
        For i = 0 To Grid.RowCount - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                RaNum = RaNum + 1
            Else
                Exit For
            End If
        Next
        Dositu_Input(Index1, index2).ns = RaNum
        For i = 0 To Dositu_Input(Index1, index2).ns - 1
            ' Val reads the leading number and returns 0 for non-numeric text ("abc" gives 0,
            ' "1.5m" gives 1.5). The 0.001 passed to funMarume matches the three decimals Set
            ' writes.
            Dositu_Input(Index1, index2).hh(i) = funMarume(Val(Grid.Rows(i).Cells(0).Value), 0.001, 0)    'h
            Dositu_Input(Index1, index2).C0(i) = funMarume(Val(Grid.Rows(i).Cells(1).Value), 0.001, 0)    'Co
            Dositu_Input(Index1, index2).Ckoubai(i) = funMarume(Val(Grid.Rows(i).Cells(2).Value), 0.001, 0)    'Ckoubai
            If Grid.Rows(i).Cells(3).Value = "○" Then  'f
                Dositu_Input(Index1, index2).fsw(i) = 1
            Else
                Dositu_Input(Index1, index2).fsw(i) = 0
            End If
            ' A blank, non-numeric or zero Ksw cell is stored as 1. CInt rounds half to even, so
            ' "2.5" gives 2.
            If CInt(Val(Grid.Rows(i).Cells(4).Value)) <> 0 Then
                Dositu_Input(Index1, index2).Ksw(i) = CInt(Val(Grid.Rows(i).Cells(4).Value))
            Else
                Dositu_Input(Index1, index2).Ksw(i) = 1
            End If                                             'Ksw
            Dositu_Input(Index1, index2).nn(i) = funMarume(Val(Grid.Rows(i).Cells(5).Value), 0.1, 0)    'n
            Dositu_Input(Index1, index2).Kh(i) = funMarume(Val(Grid.Rows(i).Cells(6).Value), 0.1, 0)    'Kh
            Dositu_Input(Index1, index2).ee(i) = funMarume(Val(Grid.Rows(i).Cells(7).Value), 0.1, 0)    'e
            ' A cell holding none of the three markers, such as a blank, leaves fsmsw at its
            ' previous value.
            If Grid.Rows(i).Cells(8).Value = "○" Then  '杭体系数
                Dositu_Input(Index1, index2).fsmsw(i) = 1
            ElseIf Grid.Rows(i).Cells(8).Value = "×" Then  '杭体系数
                Dositu_Input(Index1, index2).fsmsw(i) = 0
            ElseIf Grid.Rows(i).Cells(8).Value = "支" Then  '杭体系数
                Dositu_Input(Index1, index2).fsmsw(i) = 2
            End If

        Next
        ' The reference level and KuiSyu are read back from frmTab杭条件, mirroring the end of
        ' Set_Grid_土質.
        Dositu_Input(Index1, index2).Co基準高 = funMarume(Val(frmTab杭条件.TxtCo基準高.Text), 0.001, 0)
        If frmTab杭条件.Radio支持杭.Checked Then
            Dositu_Input(Index1, index2).KuiSyu = 0
        Else
            Dositu_Input(Index1, index2).KuiSyu = 1
        End If
        Return Return_Value
    End Function
    ''' <summary>
    ''' Unlike the 土質 pair, there is no index check here. Column 3 is written only for Index 0.
    ''' </summary>
    Private Sub Set_Grid_腐食(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)
        Dim i As Integer
        For i = 0 To Fusyoku_Input(Index).np - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            '設定値
            Grid.Rows(i).Cells(0).Value = Format(Fusyoku_Input(Index).StLv(i), "#0.000")    '設定高
            Grid.Rows(i).Cells(1).Value = Format(Fusyoku_Input(Index).Dval(i), "#0.000")    '腐食量
            ' Bsyk 0 shows しない and any other value shows する. Get stores する as 1 and everything
            ' else as 0.
            If Fusyoku_Input(Index).Bsyk(i) = 0 Then
                Grid.Rows(i).Cells(2).Value = "しない"
            Else
                Grid.Rows(i).Cells(2).Value = "する"
            End If

            '断面形状として 末端の腐食量
            If Index = 0 Then
                Grid.Rows(i).Cells(3).Value = Format(Fusyoku_Input(Index).Tgr(i), "#0.0")  '管厚減少
            End If
        Next
        For i = Fusyoku_Input(Index).np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""    '設定高
            Grid.Rows(i).Cells(1).Value = ""   '腐食量
            Grid.Rows(i).Cells(2).Value = ""                    'スラリー
            '断面形状として 末端の腐食量
            If Index = 0 Then
                Grid.Rows(i).Cells(3).Value = ""  '管厚減少
            End If
        Next
        Grid.GARDENIA_RowCount = Fusyoku_Input(Index).np
    End Sub
    Private Function Get_Grid_腐食(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer) As Integer
        Dim Return_Value = 0
        Dim RaNum As Integer
        Grid.EndEdit()
        RaNum = 0
        For i = 0 To Grid.Rows.Count - 1
            ' A row counts only when both column 0 and column 1 are non-empty. The first
            ' incomplete row ends the count.
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" Then
                RaNum = RaNum + 1
            Else
                Exit For
            End If
        Next
        Fusyoku_Input(Index).np = RaNum
        For i = 0 To Fusyoku_Input(Index).np - 1
            Fusyoku_Input(Index).StLv(i) = funMarume(Val(Grid.Rows(i).Cells(0).Value), 0.001, 0)    '設定高
            Fusyoku_Input(Index).Dval(i) = funMarume(Val(Grid.Rows(i).Cells(1).Value), 0.001, 0)    '腐食量
            If Grid.Rows(i).Cells(2).Value = "する" Then
                Fusyoku_Input(Index).Bsyk(i) = 1   'スラリー
            Else
                Fusyoku_Input(Index).Bsyk(i) = 0   'スラリー
            End If
            ' Tgr is read only for Index 0, matching Set, so other indexes keep whatever Tgr they
            ' already held.
            If Index = 0 Then
                Fusyoku_Input(Index).Tgr(i) = funMarume(Val(Grid.Rows(i).Cells(3).Value), 0.1, 0)      '板厚減少
            End If
        Next
        Return Return_Value
    End Function
    ''' <summary>
    ''' Fixed layout: each of the 13 rows is one Kui array, and each of the 6 columns is element i.
    ''' The grid therefore needs at least 13 rows and 6 columns.
    ''' </summary>
    Private Sub Set_Grid_杭頭部(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        For i = 0 To 5
            Grid.Rows(0).Cells(i).Value = Format(Kui.KT_Umekomi_L(i), "#0.0")       'Lu
            Grid.Rows(1).Cells(i).Value = Format(Kui.KT_Osikomi_D(i), "#0.0")       'Do
            Grid.Rows(2).Cells(i).Value = Format(Kui.KT_Hikinuki_D(i), "#0.0")       'Dup
            Grid.Rows(3).Cells(i).Value = Format(Kui.KT_HD_Um(i), "#0.0")     'Dou
            Grid.Rows(4).Cells(i).Value = Format(Kui.KT_HD_Rk(i), "#0.0")     'Drr
            ' The Po, Pu and P rows show six decimals. Get passes 0.000001 for these rows so they
            ' keep that precision.
            Grid.Rows(5).Cells(i).Value = Format(Kui.KT_Osikomi_P(i), "#0.000000")      'Po
            Grid.Rows(6).Cells(i).Value = Format(Kui.KT_Hikinuki_P(i), "#0.000000")      'Pu
            Grid.Rows(7).Cells(i).Value = Format(Kui.KT_P(i), "#0.000000")      'P
            Grid.Rows(8).Cells(i).Value = Format(Kui.KT_TD(i), "#0.0")     'TD
            Grid.Rows(9).Cells(i).Value = Format(Kui.KT_SendanTS(i), "#0.000")     'TS
            Grid.Rows(10).Cells(i).Value = Format(Kui.KT_RibuN(i), "#0")     'N
            Grid.Rows(11).Cells(i).Value = Format(Kui.KT_Plate_L(i), "#0.0")     'Lo
            Grid.Rows(12).Cells(i).Value = Format(Kui.KT_Plate_B(i), "#0.0")     'B
        Next
    End Sub
    ''' <summary>
    ''' Reads the same 13×6 layout back into Kui. Like the other Get routines, it always returns 0.
    ''' </summary>
    Private Function Get_Grid_杭頭部(ByVal Grid As GARDENIA_GRID) As Integer
        Dim Return_Value = 0
        Grid.EndEdit()
        Dim i As Integer
        For i = 0 To 5
            Kui.KT_Umekomi_L(i) = funMarume(Val(Grid.Rows(0).Cells(i).Value), 0.1, 0)       'Lu
            Kui.KT_Osikomi_D(i) = funMarume(Val(Grid.Rows(1).Cells(i).Value), 0.1, 0)      'Do
            Kui.KT_Hikinuki_D(i) = funMarume(Val(Grid.Rows(2).Cells(i).Value), 0.1, 0)      'Dup
            Kui.KT_HD_Um(i) = funMarume(Val(Grid.Rows(3).Cells(i).Value), 0.1, 0)       'Dou
            Kui.KT_HD_Rk(i) = funMarume(Val(Grid.Rows(4).Cells(i).Value), 0.1, 0)       'Drr
            Kui.KT_Osikomi_P(i) = funMarume(Val(Grid.Rows(5).Cells(i).Value), 0.000001, 0)       'Po
            Kui.KT_Hikinuki_P(i) = funMarume(Val(Grid.Rows(6).Cells(i).Value), 0.000001, 0)       'Pu
            Kui.KT_P(i) = funMarume(Val(Grid.Rows(7).Cells(i).Value), 0.000001, 0)       'P
            Kui.KT_TD(i) = funMarume(Val(Grid.Rows(8).Cells(i).Value), 0.1, 0)      'Td
            Kui.KT_SendanTS(i) = funMarume(Val(Grid.Rows(9).Cells(i).Value), 0.001, 0)       'Ts
            ' RibuN uses Int instead of funMarume, which floors the value: "3.7" gives 3 and
            ' "-1.2" gives -2.
            Kui.KT_RibuN(i) = Int(Val(Grid.Rows(10).Cells(i).Value))       'N
            Kui.KT_Plate_L(i) = funMarume(Val(Grid.Rows(11).Cells(i).Value), 0.1, 0)     '補強版長さ
            Kui.KT_Plate_B(i) = funMarume(Val(Grid.Rows(12).Cells(i).Value), 0.1, 0)     '補強版幅
        Next
        Return Return_Value
    End Function
#End Region
    ''' <summary>
    ''' Opens frmOption杭式 as a modal dialog, so the main form waits until it closes.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        frmOption杭式.ShowDialog()
    End Sub
    Private Sub Radio1列_CheckedChanged(sender As Object, e As EventArgs) Handles Radio1列.CheckedChanged, _
        Radio2列.CheckedChanged, Radio3列.CheckedChanged, Radio4列.CheckedChanged, Radio5列.CheckedChanged, Radio6列.CheckedChanged

        ' Six radios share this handler, but only Radio1列 and Radio2列 are matched by name. Radio3列
        ' through Radio6列 all load the third image.
        Dim Sdr As RadioButton = DirectCast(sender, RadioButton)
        ' Unchecking a radio also raises CheckedChanged. Acting only for the checked sender loads
        ' the image once per selection change.
        If Sdr.Checked = True Then
            ' The previous image is kept so it can be disposed after being replaced.
            ' Image.FromFile keeps the file locked until the image is disposed.
            Dim oldImg As Image = frmTab杭条件.Pic杭寸法.BackgroundImage
            If Sdr.Name = Radio1列.Name Then
                Dim img As Image = Image.FromFile(Kyo_PATH & "/Material/mng寸法列1.png")
                frmTab杭条件.Pic杭寸法.BackgroundImage = img
                frmTab杭条件.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
            ElseIf Sdr.Name = Radio2列.Name Then
                Dim img As Image = Image.FromFile(Kyo_PATH & "/Material/mng寸法列2.png")
                frmTab杭条件.Pic杭寸法.BackgroundImage = img
                frmTab杭条件.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
            Else
                Dim img As Image = Image.FromFile(Kyo_PATH & "/Material/mng寸法列3.png")
                frmTab杭条件.Pic杭寸法.BackgroundImage = img
                frmTab杭条件.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
            End If
            ' The old image is disposed only when it differs from the one now shown.
            If oldImg IsNot Nothing AndAlso oldImg IsNot frmTab杭条件.Pic杭寸法.BackgroundImage Then oldImg.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Opens frmOption共通 as a modal dialog.
    ''' </summary>
    Private Sub BtnOption共通_Click(sender As Object, e As EventArgs) Handles BtnOption共通.Click
        frmOption共通.ShowDialog()
    End Sub


    ''' <summary>
    ''' Five method radios share this handler. Each block enables a group for one method and
    ''' disables it for the others.
    ''' </summary>
    Private Sub Radio杭式計算方法_CheckedChanged(sender As Object, e As EventArgs) Handles RadioS型地盤.CheckedChanged, RadioC型地盤.CheckedChanged, Radioチャンの方法.CheckedChanged, Radioフレーム計算.CheckedChanged, Radio変位法.CheckedChanged
        ' sender is typed Object, so Checked and Name are resolved by late binding here and below.
        If sender.checked = False Then Exit Sub

        If sender.name = Radio変位法.Name Then
            GroupBox杭先端支持条件変位法.Enabled = True
        Else
            GroupBox杭先端支持条件変位法.Enabled = False
        End If
        ' The virtual fixed-point checkbox is enabled together with the frame-calculation support
        ' group.
        If sender.name = Radioフレーム計算.Name Then
            GroupBox杭先端支持条件フレーム計算.Enabled = True
            Check仮想固定点法Sw.Enabled = True
        Else
            GroupBox杭先端支持条件フレーム計算.Enabled = False
            Check仮想固定点法Sw.Enabled = False
        End If
        If sender.name = Radioチャンの方法.Name Then

        End If

        ' The C-type and S-type coefficient groups on frmTab杭条件 are enabled only for their own
        ' ground-type radio.
        If sender.name = RadioC型地盤.Name Then
            frmTab杭条件.GroupC型Kc.Enabled = True
        Else
            frmTab杭条件.GroupC型Kc.Enabled = False
        End If
        If sender.name = RadioS型地盤.Name Then
            frmTab杭条件.GroupS型Ks.Enabled = True
        Else
            frmTab杭条件.GroupS型Ks.Enabled = False
        End If

        ' The pile-head connection group is shared by two methods, so it is enabled for either 変位法
        ' or フレーム計算.
        If sender.name = Radio変位法.Name Or sender.name = Radioフレーム計算.Name Then
            GroupBox杭頭結合条件.Enabled = True
        Else
            GroupBox杭頭結合条件.Enabled = False
        End If


    End Sub


End Class
