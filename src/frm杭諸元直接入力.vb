' Lets the user edit, per pile column, a table of pile section values (depth coordinate, area,
' second moment, section modulus), with that column's general pile data shown beside it. On load,
' the six shared Hensu.KuiSyogen_Input sets are copied into private working copies. The grid shows
' and edits one copy at a time, chosen by the column radio buttons. Switching column and pressing
' OK both read the grid back through a compare-only pass and then a storing pass, while the
' copy-to-all button stores directly. OK writes all six copies and the change flag back to Hensu
' when the flag is 1, while Cancel leaves Hensu untouched.
Partial Public Class frm杭諸元直接入力


    ''' <summary>
    ''' Zero-based index of the column shown in the grid. Load overwrites this initial value, and
    ''' the radio handler updates it only after saving the previous column.
    ''' </summary>
    Private OldRadio杭列数No As Integer = frmMain.OldRaido杭列数No
    ''' <summary>
    ''' Change flag copied from Hensu.DataFlg on load and set to 1 after any stored edit or
    ''' copy-to-all. OK writes back only when it is 1, so a flag already 1 at load also causes a
    ''' write-back.
    ''' </summary>
    Private DataFlgBack As Integer

    ''' <summary>
    ''' One working copy per column, indices 0 to 5. All edits land here and reach
    ''' Hensu.KuiSyogen_Input only through OK.
    ''' </summary>
    Private KuiSyogen_InputBack(5) As Kyo構造体.KuiSyogenPara

    '------------------------------------------------------
    'フォームLOAD
    '------------------------------------------------------
    Private Sub frm杭諸元直接入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        OldRadio杭列数No = Hensu.OldRadio土質杭列数No
        DataFlgBack = Hensu.DataFlg

        Call Set_InfoPanel(OldRadio杭列数No)

        ' ini runs before Copy, so each working copy is initialised before it takes the shared
        ' values.
        For ii As Integer = 0 To 5             'Ａ列数分
            KuiSyogen_InputBack(ii).ini()
            KuiSyogen_InputBack(ii).Copy(Hensu.KuiSyogen_Input(ii))
        Next ii

        Dim Rad_Array(5) As RadioButton
        Rad_Array(0) = Radio1列目
        Rad_Array(1) = Radio2列目
        Rad_Array(2) = Radio3列目
        Rad_Array(3) = Radio4列目
        Rad_Array(4) = Radio5列目
        Rad_Array(5) = Radio6列目

        ' Only the first Hensu.Kui.RetuN columns can be selected. With RetuN = 2, columns 1 and 2
        ' are enabled and 3 to 6 are disabled.
        For ii As Integer = 0 To 5
            If ii <= Hensu.Kui.RetuN - 1 Then                       ' H23.11.15 (Start)
                Rad_Array(ii).Enabled = True
            Else
                Rad_Array(ii).Enabled = False
            End If                                                  ' H23.11.15 (End)
        Next

        ' The button for the stored column is checked before the grid is built and filled below.
        Rad_Array(OldRadio杭列数No).Checked = True

        Call Make_Grid_杭諸元直接入力(AeC_GRID杭諸元直接入力)
        Call Set_Grid_杭諸元直接入力(AeC_GRID杭諸元直接入力, OldRadio杭列数No)


    End Sub

    '------------------------------------------------------
    '変数 -> GRID内容へ表示
    '------------------------------------------------------
    Private Sub Set_Grid_杭諸元直接入力(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        Dim ii As Integer

        ' Every cell and header is blanked first, so rows from a column with more entries do not
        ' remain when a shorter one is shown. Get_Grid relies on that blank to find where the
        ' table ends.
        For ti As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(ti).HeaderCell.Value = ""
            For tj As Integer = 0 To Grid.Columns.Count - 1
                Grid.Rows(ti).Cells(tj).Value = ""
            Next
        Next

        ' Row 0's first cell holds the pile start elevation, not a DL value. The loop skips column
        ' 0 for row 0, Get_Grid never reads it back, and it is written even when NN is 0.
        Grid.Rows(0).Cells(0).Value = Format(Hensu.KP(0).PA.Y, "0.000")

        '--------------------------------------------------------------
        For ii = 0 To KuiSyogen_InputBack(Index).NN - 1              '杭諸元
            '--------------------------------------------------------------

            Grid.Rows(ii).HeaderCell.Value = CStr(ii + 1)
            If ii > 0 Then Grid.Rows(ii).Cells(0).Value = Format(KuiSyogen_InputBack(Index).DL(ii), "0.000")
            Grid.Rows(ii).Cells(1).Value = Format(KuiSyogen_InputBack(Index).AA(ii), "0.0")
            ' AA shows one decimal and II and ZZ show whole numbers, so the text can differ from
            ' the stored value. Get_Grid compares against these same formats to spot unedited
            ' cells.
            Grid.Rows(ii).Cells(2).Value = Format(KuiSyogen_InputBack(Index).II(ii), "0")
            Grid.Rows(ii).Cells(3).Value = Format(KuiSyogen_InputBack(Index).ZZ(ii), "0")

        Next
    End Sub

    '------------------------------------------------------
    'GRID内容 -> 変数へ代入
    '------------------------------------------------------
    Private Function Get_Grid_杭諸元直接入力(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal CKSw As Integer) As Integer

        ' Ret becomes 1 only in check mode. With CKSw = 0 every test below takes its storing
        ' branch, so the result is then 0 and callers ignore it.
        Dim Ret As Integer = 0, ii, DMY_NN As Integer

        ' Commits the cell being edited so a value still being typed is counted.
        Grid.EndEdit()
        '--------------------------------
        '杭諸元の行数取得
        DMY_NN = 0
        ' Counts rows from the top until the first row with any empty cell, and rows below a gap
        ' are ignored. With rows 1 to 3 filled, row 4 partly empty and row 5 filled, DMY_NN = 3.
        ' Row 0 counts once its other three cells are filled, since column 0 holds the elevation.
        For ii = 0 To Grid.Rows.Count - 1
            If Grid.Rows(ii).Cells(0).Value <> "" And Grid.Rows(ii).Cells(1).Value <> "" And _
               Grid.Rows(ii).Cells(2).Value <> "" And Grid.Rows(ii).Cells(3).Value <> "" Then

                DMY_NN = DMY_NN + 1
            Else
                GoTo Line_Get_Grid_2
            End If
        Next
Line_Get_Grid_2:

        ' With CKSw = 1 nothing is stored. The function only returns 1 when the row count or any
        ' value differs from the working copy by 0.001 or more. With CKSw = 0 the grid is written
        ' into the working copy. An area, moment or modulus cell that still shows the working value
        ' as formatted counts as unedited and keeps the full stored value in both modes.
        If DMY_NN = KuiSyogen_InputBack(Index).NN Or CKSw = 0 Then
            KuiSyogen_InputBack(Index).NN = DMY_NN
        Else
            ' In check mode a differing row count only sets Ret. NN keeps its old value, so the
            ' comparisons below still run over the old number of rows.
            Ret = 1
        End If

        '--------------------------------------------------------------
        For ii = 0 To KuiSyogen_InputBack(Index).NN - 1              '杭諸元
            '--------------------------------------------------------------
            'DL(ii)	杭長の座標値(m)が格納される(m)
            If ii > 0 Then
                ' DL is compared by value only, within 0.001, and in store mode it is always
                ' rewritten from the cell through funMarume with 0.001.
                If Math.Abs(KuiSyogen_InputBack(Index).DL(ii) - Val(Grid.Rows(ii).Cells(0).Value)) < 0.001 Or CKSw = 0 Then
                    KuiSyogen_InputBack(Index).DL(ii) = funMarume(Val(Grid.Rows(ii).Cells(0).Value), 0.001, 0)
                Else
                    Ret = 1
                End If
            End If

            'AA(ii)	杭断面積(mm2)
            If Grid.Rows(ii).Cells(1).Value = Format(KuiSyogen_InputBack(Index).AA(ii), "0.0") Then
                ' 表示値のまま（未編集）
            ElseIf Math.Abs(KuiSyogen_InputBack(Index).AA(ii) - Val(Grid.Rows(ii).Cells(1).Value)) < 0.001 Or CKSw = 0 Then
                ' Example: a stored area of 1234.5678 shows as "1234.6". Left untouched, the text
                ' test above matches and 1234.5678 is kept. Typing 1234.7 differs by 0.1322, so
                ' check mode returns 1 and store mode saves the new value.
                KuiSyogen_InputBack(Index).AA(ii) = funMarume(Val(Grid.Rows(ii).Cells(1).Value), 0.001, 0)
            Else
                Ret = 1
            End If


            'II(ii)	杭断面二次モーメント(mm4)が格納される(mm4)
            If Grid.Rows(ii).Cells(2).Value = Format(KuiSyogen_InputBack(Index).II(ii), "0") Then
                ' 表示値のまま（未編集）
            ElseIf Math.Abs(KuiSyogen_InputBack(Index).II(ii) - Val(Grid.Rows(ii).Cells(2).Value)) < 0.001 Or CKSw = 0 Then
                ' With a whole-number format, a stored 12345.6 shows as "12346". Entering
                ' "12346.0" no longer matches that text and differs by 0.4, so it counts as a
                ' change.
                KuiSyogen_InputBack(Index).II(ii) = funMarume(Val(Grid.Rows(ii).Cells(2).Value), 0.001, 0)
            Else
                Ret = 1
            End If

            'ZZ(ii)	杭断面係数(mm3)が格納される(mm3)
            If Grid.Rows(ii).Cells(3).Value = Format(KuiSyogen_InputBack(Index).ZZ(ii), "0") Then
                ' 表示値のまま（未編集）
            ElseIf Math.Abs(KuiSyogen_InputBack(Index).ZZ(ii) - Val(Grid.Rows(ii).Cells(3).Value)) < 0.001 Or CKSw = 0 Then
                KuiSyogen_InputBack(Index).ZZ(ii) = funMarume(Val(Grid.Rows(ii).Cells(3).Value), 0.001, 0)
            Else
                Ret = 1
            End If

        Next ii
        '--------------------------------------------------------------

        Return Ret

    End Function

    '------------------------------------------------------
    '杭一般諸元　計算値の表示
    '  表示を行なっているLABEL
    '------------------------------------------------------
    Private Sub Set_InfoPanel(ByVal Index As Integer)

        Dim DD As Double

        ' Index is zero-based, so column 0 is labelled as column 1.
        Lbl選択状態.Text = "選択状態【" & CStr(Index + 1) & "列目】"

        ' KouzaiPtn 0 selects the round steel pipe labels and fields, and any other value selects
        ' the H-section ones.
        If Hensu.Kui.KouzaiPtn = 0 Then
            Lbl杭種別.Text = "鋼管杭(丸型)"
        Else
            Lbl杭種別.Text = "H形鋼杭(四角型)"
        End If

        If Hensu.Kui.KouzaiPtn = 0 Then
            ' Codes 0 to 3 pick a material name, and KuiPtn2 = 4 means no joint pile. A code
            ' outside these ranges leaves the label with its previous text.
            If Hensu.Kui.KuiPtn1(Index) = 0 Then
                Lbl杭種類1.Text = "SKK400"
            ElseIf Hensu.Kui.KuiPtn1(Index) = 1 Then
                Lbl杭種類1.Text = "SKK490"
            ElseIf Hensu.Kui.KuiPtn1(Index) = 2 Then
                Lbl杭種類1.Text = "SM490Y相当"
            ElseIf Hensu.Kui.KuiPtn1(Index) = 3 Then
                Lbl杭種類1.Text = "SM570相当"
            End If

            If Hensu.Kui.KuiPtn2(Index) = 0 Then
                Lbl杭種類2.Text = "SKK400"
            ElseIf Hensu.Kui.KuiPtn2(Index) = 1 Then
                Lbl杭種類2.Text = "SKK490"
            ElseIf Hensu.Kui.KuiPtn2(Index) = 2 Then
                Lbl杭種類2.Text = "SM490Y相当"
            ElseIf Hensu.Kui.KuiPtn2(Index) = 3 Then
                Lbl杭種類2.Text = "SM570相当"
            ElseIf Hensu.Kui.KuiPtn2(Index) = 4 Then
                Lbl杭種類2.Text = "なし"
            End If
        Else
            If Hensu.Kui.KuiPtn1(Index) = 0 Then
                Lbl杭種類1.Text = "SHK400M"
            ElseIf Hensu.Kui.KuiPtn1(Index) = 1 Then
                Lbl杭種類1.Text = "SHK490M"
            ElseIf Hensu.Kui.KuiPtn1(Index) = 2 Then
                Lbl杭種類1.Text = "SM490Y相当"
            ElseIf Hensu.Kui.KuiPtn1(Index) = 3 Then
                Lbl杭種類1.Text = "SM570相当"
            End If

            If Hensu.Kui.KuiPtn2(Index) = 0 Then
                Lbl杭種類2.Text = "SHK400M"
            ElseIf Hensu.Kui.KuiPtn2(Index) = 1 Then
                Lbl杭種類2.Text = "SHK490M"
            ElseIf Hensu.Kui.KuiPtn2(Index) = 2 Then
                Lbl杭種類2.Text = "SM490Y相当"
            ElseIf Hensu.Kui.KuiPtn2(Index) = 3 Then
                Lbl杭種類2.Text = "SM570相当"
            ElseIf Hensu.Kui.KuiPtn2(Index) = 4 Then
                Lbl杭種類2.Text = "なし"
            End If
        End If

        Lbl杭長.Text = Format(Hensu.Kui.fnlKuiChou(Index), "0.000")

        Lbl傾斜角.Text = Format(Hensu.Kui.fnlKeisyakaku(Index), "0.000")

        If Hensu.Kui.KouzaiPtn = 0 Then

            Lbl外径or高さ題.Text = "外径(mm)"

            ' Dimensions are stored in metres and shown in millimetres, so 0.5 shows as 500.0.
            DD = Hensu.Kui.K_GaikeiValue(Index) * 1000
            Lbl外径or高さ値.Text = Format(DD, "0.0")

            Lbl厚さor幅題.Text = "厚さ(mm)"

            DD = Hensu.Kui.K_Atusa1Value(Index) * 1000
            Lbl厚さor幅値.Text = Format(DD, "0.0")

            ' The H-section-only labels are blanked so values from an H-section column shown
            ' earlier do not remain.
            Lblウェブ幅題.Text = ""
            Lblウェブ幅値.Text = ""
            Lblフランジ幅題.Text = ""

            Lblフランジ幅値.Text = ""
            Lbl設置方向題.Text = ""
            Lbl設置方向値.Text = ""
            Lbl継手杭厚さ題.Text = "継手杭厚さ(mm)"
            If Hensu.Kui.KuiPtn2(Index) = 4 Then
                Lbl継手杭厚さ値.Text = "----"
            Else
                DD = Hensu.Kui.K_Atusa2Value(Index) * 1000
                Lbl継手杭厚さ値.Text = Format(DD, "0.0")
            End If
        Else

            Lbl外径or高さ題.Text = "高さ(mm)"


            DD = Hensu.Kui.H_Takasa(Index) * 1000
            Lbl外径or高さ値.Text = Format(DD, "0.0")

            Lbl厚さor幅題.Text = "幅(mm)"

            DD = Hensu.Kui.H_Haba(Index) * 1000
            Lbl厚さor幅値.Text = Format(DD, "0.0")

            Lblウェブ幅題.Text = "ｳｪﾌﾞ幅(mm)"

            DD = Hensu.Kui.H_Web(Index) * 1000
            Lblウェブ幅値.Text = Format(DD, "0.0")

            Lblフランジ幅題.Text = "ﾌﾗﾝｼﾞ幅"

            DD = Hensu.Kui.H_Flange(Index) * 1000
            Lblフランジ幅値.Text = Format(DD, "0.0")

            Lbl設置方向題.Text = "設置方向"
            If Hensu.Kui.H_Houkou(Index) = 0 Then
                Lbl設置方向値.Text = "強軸"
            Else
                Lbl設置方向値.Text = "弱軸"
            End If
            Lbl継手杭厚さ題.Text = ""
            Lbl継手杭厚さ値.Text = ""

        End If


        ' A KuiPtn2 of 4 replaces every joint value with "----".
        If Hensu.Kui.KuiPtn2(Index) = 4 Then
            Lbl継手位置長さ値.Text = "----"
        Else
            Lbl継手位置長さ値.Text = Format(Hensu.Kui.Tugiteiti(Index), "0.000")
        End If

        If Hensu.Kui.KuiPtn2(Index) = 4 Then
            Lbl継手位置応力度低減率値.Text = "----"
        Else
            Lbl継手位置応力度低減率値.Text = Format(Hensu.Kui.TugiteTeigen(Index), "0.0")
        End If

        Lbl杭開始位置標高値.Text = Format(Hensu.KP(0).PA.Y, "0.000")

        ' The inclination is passed through KyohekiCal1.Radians before Math.Cos, so the elevations
        ' below use the vertical component of each length along the pile.
        Dim Gosa As Double = KyohekiCal1.Radians(Hensu.Kui.fnlKeisyakaku(Index))

        If Hensu.Kui.KuiPtn2(Index) = 4 Then
            Lbl継手位置標高値.Text = "----"
        Else
            Lbl継手位置標高値.Text = Format(funMarume(Hensu.KP(0).PA.Y - Math.Cos(Gosa) * Hensu.Kui.Tugiteiti(Index), 0.001, 0), "0.000")
        End If

        ' Tip elevation is the start elevation minus cos(angle) times pile length. With start
        ' 10.000, length 20.000 and a converted angle of 0, cos is 1 and the tip shows -10.000.
        Lbl杭先端標高値.Text = Format(funMarume(Hensu.KP(0).PA.Y - Math.Cos(Gosa) * Hensu.Kui.fnlKuiChou(Index), 0.001, 0), "0.000")

    End Sub

    '------------------------------------------------------
    '杭No選択　※単線杭のときは常に1列目
    '------------------------------------------------------
    Private Sub RadioN列目_CheckedChanged(sender As Object, e As EventArgs) Handles Radio1列目.CheckedChanged, Radio2列目.CheckedChanged, Radio3列目.CheckedChanged, Radio4列目.CheckedChanged, Radio5列目.CheckedChanged, Radio6列目.CheckedChanged

        ' CheckedChanged also fires for the button losing its check. Only a newly checked button
        ' whose tag differs from the shown column proceeds, and that tag is then used as the
        ' zero-based column index.
        If sender.checked = True And OldRadio杭列数No <> sender.tag Then
            '(前の値を保存)
            Dim MsgDataFlg As Integer

            ' The compare-only pass decides whether the shown column was edited. Only then is the
            ' grid stored into that column's copy and the flag raised, before the grid is
            ' refilled.
            MsgDataFlg = Get_Grid_杭諸元直接入力(AeC_GRID杭諸元直接入力, OldRadio杭列数No, 1)           ' 変更有り　チェック
            If MsgDataFlg = 1 Then
                Call Get_Grid_杭諸元直接入力(AeC_GRID杭諸元直接入力, OldRadio杭列数No, 0)
                DataFlgBack = MsgDataFlg
            End If

            ' Saving must come before this assignment, because Get_Grid uses OldRadio杭列数No to
            ' choose which working copy receives the grid.
            OldRadio杭列数No = sender.tag
            Call Set_Grid_杭諸元直接入力(AeC_GRID杭諸元直接入力, OldRadio杭列数No)
            Call Set_InfoPanel(OldRadio杭列数No)
        End If


    End Sub

    '------------------------------------------------------
    '杭一般諸元すべてコピー
    '------------------------------------------------------
    Private Sub Btn土質AllCopy_Click(sender As Object, e As EventArgs) Handles Btn土質AllCopy.Click
        Dim ii As Integer

        If MsgBox("現列の杭諸元をすべての列に適用します。よろしいですか", MsgBoxStyle.OkCancel, "確認") = MsgBoxResult.Ok Then
            ' The grid is stored into the current column first, so the copy below spreads the
            ' latest edits. The returned value is not used.
            ii = Get_Grid_杭諸元直接入力(AeC_GRID杭諸元直接入力, OldRadio杭列数No, 0)
            For jj As Integer = 0 To 5
                If jj <> OldRadio杭列数No Then
                    ' Every other working copy is overwritten, including those of disabled
                    ' columns.
                    KuiSyogen_InputBack(jj).Copy(KuiSyogen_InputBack(OldRadio杭列数No))
                End If
            Next
            ' The flag is set unconditionally, so OK writes back even if the columns were already
            ' identical.
            DataFlgBack = 1
        End If

    End Sub

    '------------------------------------------------------
    'OKボタン
    '------------------------------------------------------
    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim MsgDataFlg As Integer

        ' This is the same check-then-store step as column switching, so edits to the column on
        ' screen are kept when OK is pressed.
        MsgDataFlg = Get_Grid_杭諸元直接入力(AeC_GRID杭諸元直接入力, OldRadio杭列数No, 1)           ' 変更有り　チェック
        If MsgDataFlg = 1 Then
            Call Get_Grid_杭諸元直接入力(AeC_GRID杭諸元直接入力, OldRadio杭列数No, 0)
            DataFlgBack = MsgDataFlg
        End If

        If DataFlgBack = 1 Then

            For ii As Integer = 0 To 5             'Ａ列数分
                ' All six columns are written back, not only the edited ones.
                Hensu.KuiSyogen_Input(ii).Copy(KuiSyogen_InputBack(ii))
            Next ii

            Hensu.DataFlg = DataFlgBack

        End If

        Me.Close()

    End Sub

    '------------------------------------------------------
    'CANCELボタン
    '------------------------------------------------------
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Closes without touching Hensu, so every working-copy edit is dropped.
        Me.Close()
    End Sub

End Class
