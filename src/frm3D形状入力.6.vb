' Edits the shape model held in ModelGlobalVariables.modelData for a 3D shape input form. Cancel
' and any close that did not set CloseFlag replace that model with DummyModelData. ErrorCheck
' gathers every input problem into one dialog and lets the user register anyway, while block-count
' helpers compare totals with BLKMAX and Hensu.Blk. Grid points become DispPnt/cntDispPnt, and the
' preview needs Mk_Dan_xyminmax and then Mk_Dan_scl before painting. Block add, delete and select
' call GetModelData before BNo changes and SetModelData after it. The flags GridSetSw,
' SelectChangeFlag and BlockSetFlag keep event handlers from reacting to each other.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Form
Imports WindowsApplication1.HensuC
Imports AeC.Graphics
Imports OpenTK
Imports System.Drawing.Imaging
Imports OpenTK.Graphics.OpenGL

Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        ' Setting CloseFlag before Close tells the FormClosing handler that this button already
        ' replaced the model.
        ModelGlobalVariables.modelData = DummyModelData
        CloseFlag = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close path. Any close that did not set CloseFlag first also swaps in
    ''' DummyModelData, so the title bar or Alt+F4 discards edits just as Cancel does.
    ''' </summary>
    Private Sub frm3D形状入力_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'CloseFlagがFalseの場合（ボタンで閉じていない）
        If CloseFlag = False Then
            ModelGlobalVariables.modelData = DummyModelData
        End If
    End Sub

    '形状データのエラーチェック
    '返り値：
    '　Boolean, true:エラーなし　false:エラーあり
    Private Function ErrorCheck(ByVal data As 三次元形状) As Boolean
        ' Errors accumulate in errmes, and each one gets a leading newline only when result is
        ' already False, so a single dialog lists them all in order. The block-count overflow is
        ' the exception: it shows its own dialog and returns False with no chance to continue.
        Dim errmes As String = ""
        Dim result As Boolean = True

        Dim blknum As Integer = data.任意ブロック形状情報.Length

        ' In input method 1 the four fixed parts (right and left door stops, opening slab and
        ' storage slab) count toward the limit as blocks. For example, with BLKMAX at 20 as the
        ' message says, 17 blocks + 4 = 21 fails and 16 + 4 = 20 passes.
        If data.形状入力方法 = 1 Then
            If blknum + 4 > BLKMAX Then
                errmes = "ブロック数が最大数に達しています。最大20個まで登録できます。"
                MessageBox.Show(errmes, "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                result = False
                Return result
            End If

            If String.IsNullOrWhiteSpace(data.陸閘形状情報.戸当り右.名称) = True Then
                errmes = "戸当り(右側)の名称を入力してください。"
                result = False
            End If
            If String.IsNullOrWhiteSpace(data.陸閘形状情報.戸当り左.名称) = True Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "戸当(左側)の名称を入力してください。"
                result = False
            End If
            ' The left stop's Z placement must not be smaller than the right stop's, and equal
            ' values pass.
            If data.陸閘形状情報.戸当り左.ブロック配置基準_Z < data.陸閘形状情報.戸当り右.ブロック配置基準_Z Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "戸当り(右側)と戸当り(左側)の位置が逆になっています。"
                result = False
            End If
            ' Top width, bottom width and height are read only from the right door stop. The left
            ' stop is checked only for its name and length.
            If data.陸閘形状情報.戸当り右.形状設定_天端幅 <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "戸当りの天端幅を正しい数値で入力してください。"
                result = False
            End If
            If data.陸閘形状情報.戸当り右.形状設定_下端幅 <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "戸当りの下端幅を正しい数値で入力してください。"
                result = False
            End If
            If data.陸閘形状情報.戸当り右.形状設定_高さ <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "戸当りの高さを正しい数値で入力してください。"
                result = False
            End If
            If data.陸閘形状情報.戸当り右.形状設定_延長 <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "戸当り(右側)の延長を正しい数値で入力してください。"
                result = False
            End If
            If data.陸閘形状情報.戸当り左.形状設定_延長 <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "戸当り(左側)の延長を正しい数値で入力してください。"
                result = False
            End If

            If String.IsNullOrWhiteSpace(data.陸閘形状情報.底版開口部.名称) = True Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "底版(開口部)の名称を入力してください。"
                result = False
            End If
            If data.陸閘形状情報.底版開口部.形状設定_幅 <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "底版(開口部)の幅を正しい数値で入力してください。"
                result = False
            End If
            If data.陸閘形状情報.底版開口部.形状設定_高さ <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "底版(開口部)の高さを正しい数値で入力してください。"
                result = False
            End If
            If data.陸閘形状情報.底版開口部.形状設定_延長 <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "底版(開口部)の延長を正しい数値で入力してください。"
                result = False
            End If

            If String.IsNullOrWhiteSpace(data.陸閘形状情報.底版格納部.名称) = True Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "底版(格納部)の名称を入力してください。"
                result = False
            End If
            If data.陸閘形状情報.底版格納部.形状設定_幅 <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "底版(格納部)の幅を正しい数値で入力してください。"
                result = False
            End If
            If data.陸閘形状情報.底版格納部.形状設定_高さ <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "底版(格納部)の高さを正しい数値で入力してください。"
                result = False
            End If
            If data.陸閘形状情報.底版格納部.形状設定_延長 <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += "底版(格納部)の延長を正しい数値で入力してください。"
                result = False
            End If
        Else
            If blknum > BLKMAX Then
                errmes = "ブロック数が最大数に達しています。最大20個まで登録できます。"
                result = False
                MessageBox.Show(errmes, "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                result = False
                Return result
            End If
        End If


        ' Runs for both input methods. Messages number blocks from 1, so index 0 is reported as
        ' block 1.
        For blkcnt As Integer = 0 To data.任意ブロック形状情報.Length - 1
            If String.IsNullOrWhiteSpace(data.任意ブロック形状情報(blkcnt).名称) = True Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += String.Format("任意ブロック{0}の名称を入力してください。", (blkcnt + 1))
                result = False
            End If
            ' A block outline needs at least three points. A newly added block has one point, so
            ' it is flagged until points are entered.
            If data.任意ブロック形状情報(blkcnt).形状設定_構成点.Length < 3 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += String.Format("任意ブロック{0}の構成点は3点以上必要です。", (blkcnt + 1))
                result = False
            End If
            If data.任意ブロック形状情報(blkcnt).形状設定_延長 <= 0 Then
                If result = False Then
                    errmes += Environment.NewLine
                End If
                errmes += String.Format("任意ブロック{0}の延長を正しい数値で入力してください。", (blkcnt + 1))
                result = False
            End If
        Next

        '干渉チェック
        If PltParts Is Nothing = False Then
            ' Each tuple holds two layer indices in PltParts, and both layer names appear in the
            ' message. The check is skipped entirely when PltParts is Nothing.
            For Each relation As Tuple(Of Integer, Integer) In PltParts.CheckInterference
                If result = False Then
                    errmes += Environment.NewLine
                End If
                Dim layerNameA = PltParts.Layer(relation.Item1).Name
                Dim layerNameB = PltParts.Layer(relation.Item2).Name
                errmes += String.Format("「{0}」と「{1}」が干渉しています。", layerNameA, layerNameB)
                result = False
            Next

        End If

        ' Answering Yes turns result into True, so the caller proceeds despite the listed
        ' problems. Any other answer keeps False.
        If result = False Then
            errmes += Environment.NewLine

            errmes += Environment.NewLine + "このまま形状登録しますか。"
            If DialogResult.Yes = MessageBox.Show(errmes, "入力エラー", MessageBoxButtons.YesNo, MessageBoxIcon.Error) Then
                result = True
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' ブロック数をチェックする
    ''' </summary>
    ''' <returns></returns>
    Private Function BlkCountCheck() As Boolean
        ' Exact equality is required: Hensu.Blk must hold the arbitrary block count plus 4 in
        ' method 1, or the count alone otherwise. Both more and fewer entries return False.
        Dim blknum As Integer = ModelGlobalVariables.modelData.任意ブロック形状情報.Length
        If ModelGlobalVariables.modelData.形状入力方法 = 1 Then
            If blknum + 4 <> Hensu.Blk.Length Then
                Return False
            End If
        Else
            If blknum <> Hensu.Blk.Length Then
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub CountBlockText()
        ' The text shows as a two-digit pair, for example 3 arbitrary blocks in method 1 display
        ' as "07/" followed by BLKMAX in two digits.
        Dim blknum As Integer = ModelGlobalVariables.modelData.任意ブロック形状情報.Length

        If ModelGlobalVariables.modelData.形状入力方法 = 1 Then
            blknum += 4
        End If
        Label1_3.Text = blknum.ToString("00") + "/" + BLKMAX.ToString("00")
    End Sub

    Private Function IsSameBlk(ByVal blk1() As HensuC.Block_Para, ByVal blk2() As HensuC.Block_Para) As Boolean
        ' False is returned even when both arrays are Nothing, so two empty inputs never count as
        ' the same.
        If blk1 Is Nothing OrElse blk2 Is Nothing Then
            Return False
        End If

        '各インスタンスを確認
        If blk1.Length <> blk2.Length Then
            Return False
        End If

        ' Blocks are compared position by position through reflection over every public property
        ' and field of Block_Para. BX, BY and BxySw are skipped, so differences in those never
        ' make blocks unequal.
        For cnt As Integer = 0 To blk1.Length - 1
            Dim tmp_blk1 As Block_Para = blk1(cnt)
            Dim tmp_blk2 As Block_Para = blk2(cnt)
            Dim t As Type = GetType(Block_Para)
            Dim pi As System.Reflection.PropertyInfo
            For Each pi In t.GetProperties()
                'プロパティの値を取得する
                If pi.Name = "BX" OrElse pi.Name = "BY" OrElse pi.Name = "BxySw" Then
                    Continue For
                End If

                Dim value1 As Object = pi.GetValue(tmp_blk1, Nothing)
                Dim value2 As Object = pi.GetValue(tmp_blk2, Nothing)
                ' Exactly one side Nothing means unequal. When both are Nothing, the checks below
                ' are skipped because each one requires value1 to be non-Nothing.
                If (value1 Is Nothing) Xor (value2 Is Nothing) Then
                    '片方でも値がなければfalse
                    Return False
                End If

                ' Double and PointF arrays are compared element by element with SequenceEqual. Any
                ' other value, including arrays of other element types, goes to Object.Equals.
                If Not value1 Is Nothing AndAlso TypeOf value1 Is Double() AndAlso TypeOf value2 Is Double() Then
                    If (CType(value1, Double()).SequenceEqual(CType(value2, Double())) = False) Then
                        Return False
                    End If
                ElseIf Not value1 Is Nothing AndAlso TypeOf value1 Is PointF() AndAlso TypeOf value2 Is PointF() Then
                    If (CType(value1, PointF()).SequenceEqual(CType(value2, PointF())) = False) Then
                        Return False
                    End If
                Else
                    If Not value1 Is Nothing AndAlso value1.Equals(value2) = False Then
                        Return False
                    End If
                End If
            Next
            ' Same comparison rules as the property loop, applied to public fields.
            Dim fi As System.Reflection.FieldInfo
            For Each fi In t.GetFields()
                'フィールドの値を取得する。
                If fi.Name = "BX" OrElse fi.Name = "BY" OrElse fi.Name = "BxySw" Then
                    Continue For
                End If

                Dim value1 As Object = fi.GetValue(tmp_blk1)
                Dim value2 As Object = fi.GetValue(tmp_blk2)
                If (value1 Is Nothing) Xor (value2 Is Nothing) Then
                    '片方でも値がなければfalse
                    Return False
                End If

                If Not value1 Is Nothing AndAlso TypeOf value1 Is Double() AndAlso TypeOf value2 Is Double() Then
                    If (CType(value1, Double()).SequenceEqual(CType(value2, Double())) = False) Then
                        Return False
                    End If
                ElseIf Not value1 Is Nothing AndAlso TypeOf value1 Is PointF() AndAlso TypeOf value2 Is PointF() Then
                    If (CType(value1, PointF()).SequenceEqual(CType(value2, PointF())) = False) Then
                        Return False
                    End If
                Else
                    If Not value1 Is Nothing AndAlso value1.Equals(value2) = False Then
                        Return False
                    End If
                End If
            Next
        Next
        Return True
    End Function

    Private Sub CopyBlk()
        ' The loop below calls ini on indexes 0 to BLKMAX - 1, so the current Hensu.Blk must have
        ' at least BLKMAX entries or it throws.
        Hensu.BlkNum = DummyBlkNum
        ' Every entry of the current Hensu.Blk (BLKMAX of them) is reset before the array is replaced.
        For cnt As Integer = 0 To BLKMAX - 1
            Hensu.Blk(cnt).ini()
        Next
        ' The reset above acts on the array held before this assignment. Hensu.Blk then points at
        ' DummyBlk.
        Hensu.Blk = DummyBlk

        ' Recomputes that form's drawing bounds and then its scale, in the same bounds-then-scale
        ' order used by this form's preview.
        frmTab壁体構成.Mk_Dan_xyminmax(0)
        frmTab壁体構成.Mk_Dan_scl()
    End Sub

    Private Sub ChangeBackColor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1_1.CheckedChanged, RadioButton1_2.CheckedChanged
        ' Option 1_1 gives the two labels a black background with highlight text, and option 1_2
        ' gives them white with normal text.
        If RadioButton1_1.Checked = True Then
            Label1.BackColor = Color.Black
            Label1.ForeColor = SystemColors.HighlightText
            Label1_2.BackColor = Color.Black
            Label1_2.ForeColor = SystemColors.HighlightText
        ElseIf RadioButton1_2.Checked = True Then
            Label1.BackColor = Color.White
            Label1.ForeColor = SystemColors.ControlText
            Label1_2.BackColor = Color.White
            Label1_2.ForeColor = SystemColors.ControlText
        End If
        ' Both GL views are forced to repaint after the label colours change.
        GlControl1.Refresh()
        GlControl2.Refresh()
    End Sub
    Private Sub ColorSettingButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6_6.Click, Button5_1.Click, Button4_1.Click, Button3_1.Click, Button2_1.Click
        Dim cd As New ColorDialog()
        Dim R As Integer = 0
        Dim G As Integer = 0
        Dim B As Integer = 0

        ' Button6_6 pairs with Panel6_1, unlike the other buttons whose numbers match their
        ' panels. The dialog starts from the panel colour with alpha dropped.
        If sender Is Button2_1 Then
            R = Panel2_1.BackColor.R
            G = Panel2_1.BackColor.G
            B = Panel2_1.BackColor.B
        ElseIf sender Is Button3_1 Then
            R = Panel3_1.BackColor.R
            G = Panel3_1.BackColor.G
            B = Panel3_1.BackColor.B
        ElseIf sender Is Button4_1 Then
            R = Panel4_1.BackColor.R
            G = Panel4_1.BackColor.G
            B = Panel4_1.BackColor.B
        ElseIf sender Is Button5_1 Then
            R = Panel5_1.BackColor.R
            G = Panel5_1.BackColor.G
            B = Panel5_1.BackColor.B
        ElseIf sender Is Button6_6 Then
            R = Panel6_1.BackColor.R
            G = Panel6_1.BackColor.G
            B = Panel6_1.BackColor.B
        End If

        'はじめの色を設定
        cd.Color = System.Drawing.Color.FromArgb(R, G, B)
        'ユーザー定義色をオレンジに設定
        cd.FullOpen = True
        ' Supplies a single custom colour slot. If the dialog is cancelled, the panel keeps its
        ' colour.
        cd.CustomColors = New Integer() {ColorTranslator.ToWin32(Color.FromArgb(255, 215, 0))}

        'ダイアログを表示する
        If cd.ShowDialog() = DialogResult.OK Then
            If sender Is Button2_1 Then
                Panel2_1.BackColor = cd.Color
            ElseIf sender Is Button3_1 Then
                Panel3_1.BackColor = cd.Color
            ElseIf sender Is Button4_1 Then
                Panel4_1.BackColor = cd.Color
            ElseIf sender Is Button5_1 Then
                Panel5_1.BackColor = cd.Color
            ElseIf sender Is Button6_6 Then
                Panel6_1.BackColor = cd.Color
            End If
        End If
    End Sub

    Private Sub CheckBox3_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3_1.CheckedChanged
        ' Copies the four tab-2 values once and locks the tab-3 boxes. Later edits to tab 2 are
        ' not copied again, and unchecking unlocks the boxes but keeps the copied values.
        If CheckBox3_1.Checked = True Then
            TextBox3_8.Text = TextBox2_8.Text
            TextBox3_9.Text = TextBox2_9.Text
            TextBox3_10.Text = TextBox2_10.Text
            TextBox3_11.Text = TextBox2_11.Text
            TextBox3_8.ReadOnly = True
            TextBox3_9.ReadOnly = True
            TextBox3_10.ReadOnly = True
            TextBox3_11.ReadOnly = True
        Else
            TextBox3_8.ReadOnly = False
            TextBox3_9.ReadOnly = False
            TextBox3_10.ReadOnly = False
            TextBox3_11.ReadOnly = False
        End If
    End Sub

    'グリッドの値が変更されている場合（クリックされたあと）
    Private Sub AeC_GRID1_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GardeNia_GRIDXY.CellValueChanged
        ' Header cells (negative indexes) are ignored. While GridSetSw is True the preview is not
        ' rebuilt.
        Dim AeC_GRID1 As AEC_GRID = sender
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            If GridSetSw = False Then
                '描画データに変換
                Dim PntX As Double
                Dim PntY As Double
                Dim i As Integer
                cntDispPnt = 0
                ' Rows are read top to bottom and stop at the first row where X or Y is blank.
                ' Blank becomes -999, and the test PntX + 999 < 0.001 also ends the list for any
                ' value of about -999 or lower, so a typed -999 stops it too. Val turns
                ' non-numeric text into 0.
                For i = 0 To AeC_GRID1.RowCount - 1
                    If Len(AeC_GRID1.Rows(i).Cells(0).Value) > 0 Then
                        PntX = Val(AeC_GRID1.Rows(i).Cells(0).Value)
                    Else
                        PntX = -999
                    End If
                    If Len(AeC_GRID1.Rows(i).Cells(1).Value) > 0 Then
                        PntY = Val(AeC_GRID1.Rows(i).Cells(1).Value)
                    Else
                        PntY = -999
                    End If
                    If PntX + 999 < 0.001 Or PntY + 999 < 0.001 Then
                        Exit For
                    Else
                        ' The upper bound becomes cntDispPnt + 1, so the array always keeps one
                        ' slot past the last counted point. The Paint handler's red marker reads
                        ' that slot.
                        ReDim Preserve DispPnt(cntDispPnt + 1)
                        DispPnt(cntDispPnt).X = PntX
                        DispPnt(cntDispPnt).Y = PntY
                        cntDispPnt += 1
                    End If
                Next

                'かべの形を作る
                Mk_Dan_xyminmax()
                Mk_Dan_scl()
                PictureBox6_1.Refresh()
            End If
        End If

    End Sub
    Private Sub PictureBox6_1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox6_1.Paint
        '点を結ぶ
        If cntDispPnt > 0 Then
            ' The pixel box is re-read on every paint, so resizing the picture box changes the
            ' scale. Left and Top are 0, which makes the max values the width and height.
            zx_min = PictureBox6_1.ClientRectangle.Left
            zx_max = PictureBox6_1.ClientRectangle.Width
            zy_min = PictureBox6_1.ClientRectangle.Top
            zy_max = PictureBox6_1.ClientRectangle.Height
            Mk_Dan_xyminmax()
            Mk_Dan_scl()
            Dim i As Integer
            Dim X0, X1 As Integer
            Dim Y0, Y1 As Integer
            Dim linepen As New Pen(Color.DarkSlateGray)
            linepen.DashStyle = DashStyle.Dash
            'X座標をなめる
            For i = Int(x_min) To Int(x_max)
                X0 = CInt(Fix((i - x_min) * z_scl))
                Y0 = CInt(Fix((y_max - y_min) * z_scl))
                ' Screen Y is (y_max - y) * z_scl, which flips the axis so larger Y draws higher.
                ' Here y = y_max, which gives the top edge at 0.
                Y1 = CInt(Fix((y_max - y_max) * z_scl))
                e.Graphics.DrawLine(linepen, X0, Y0, X0, Y1)
            Next
            For i = Int(y_min) To Int(y_max)
                X0 = CInt(Fix((x_min - x_min) * z_scl))
                Y0 = CInt(Fix((y_max - i) * z_scl))
                X1 = CInt(Fix((x_max - x_min) * z_scl))
                e.Graphics.DrawLine(linepen, X0, Y0, X1, Y0)
            Next
            linepen.Dispose()

            Dim ps, pe, pstartx, pstarty As Integer
            ' Points are joined in grid order, and the final line back to the first point closes
            ' the outline.
            pstartx = CInt(Fix((DispPnt(0).X - x_min) * z_scl))
            pstarty = CInt(Fix((y_max - DispPnt(0).Y) * z_scl))
            ps = pstartx
            pe = pstarty
            For i = 1 To cntDispPnt - 1
                X1 = CInt(Fix((DispPnt(i).X - x_min) * z_scl))
                Y1 = CInt(Fix((y_max - DispPnt(i).Y) * z_scl))
                e.Graphics.DrawLine(Pens.White, ps, pe, X1, Y1)
                ps = X1
                pe = Y1
            Next
            e.Graphics.DrawLine(Pens.White, ps, pe, pstartx, pstarty)

            'グリッド座標を表示する
            Dim font As New Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)
            Dim brush As New SolidBrush(Color.White)
            ' Each point gets a small magenta cross and a 1-based label that matches the grid row
            ' number.
            For i = 0 To cntDispPnt - 1
                X0 = CInt(Fix((DispPnt(i).X - x_min) * z_scl))
                Y0 = CInt(Fix((y_max - DispPnt(i).Y) * z_scl))
                e.Graphics.DrawLine(Pens.Magenta, X0 - 1, Y0, X0 + 1, Y0)
                e.Graphics.DrawLine(Pens.Magenta, X0, Y0 - 1, X0, Y0 + 1)
                e.Graphics.DrawString(Format(i + 1, "0"), font, brush, X0 + 1, Y0 + 1)
            Next
            ' After the loop i equals cntDispPnt, so the red marker uses the extra slot just past
            ' the last counted point that the grid handler allocated.
            X0 = CInt(Fix((DispPnt(i).X - x_min) * z_scl))
            Y0 = CInt(Fix((y_max - DispPnt(i).Y) * z_scl))
            e.Graphics.FillEllipse(Brushes.Red, X0 - 3, Y0 - 3, 6, 6)
            font.Dispose()
            brush.Dispose()
        End If
    End Sub

    Private Sub Mk_Dan_scl()
        Dim x_mmax, y_mmax As Double
        Dim dpx, dpy As Double
        ' The scale is pixels per model unit on each axis, and the smaller one is kept so both
        ' ranges fit. For example, a 400x200 box with x 0..20 and y 0..5 gives sclx 20 and scly
        ' 40, so z_scl is 20. The y range then widens around its midpoint 2.5 to -2.5..7.5,
        ' filling the 200 px height.
        x_mmax = zx_max - zx_min
        y_mmax = zy_max - zy_min
        dpx = x_max - x_min
        dpy = y_max - y_min
        Dim sclx, scly As Double
        ' dpx and dpy are never zero after Mk_Dan_xyminmax, because its padding makes each span at
        ' least 2 units.
        sclx = x_mmax / dpx
        scly = y_mmax / dpy
        If sclx < scly Then
            z_scl = sclx
        Else
            z_scl = scly
        End If
        Dim xmid, ymid As Double
        xmid = (x_min + x_max) / 2.0#
        ymid = (y_min + y_max) / 2.0#
        ' The bounds are rewritten so the model range maps exactly onto the whole pixel box. x_mid
        ' and y_mid keep the centre.
        x_min = xmid - (x_mmax / z_scl) / 2.0#
        y_min = ymid - (y_mmax / z_scl) / 2.0#
        x_max = xmid + (x_mmax / z_scl) / 2.0#
        y_max = ymid + (y_mmax / z_scl) / 2.0#
        x_mid = xmid
        y_mid = ymid
    End Sub

    Private Sub Mk_Dan_xyminmax()
        ' Sentinels are replaced by the first point. With no points, the origin clamps below turn
        ' them into 0..0.
        x_min = 999.9#
        x_max = -999.9#
        y_min = 999.9#
        y_max = -999.9#

        Dim i As Short
        For i = 0 To cntDispPnt - 1

            If DispPnt(i).X < x_min Then
                x_min = DispPnt(i).X
            End If
            If DispPnt(i).X > x_max Then
                x_max = DispPnt(i).X
            End If
            If DispPnt(i).Y < y_min Then
                y_min = DispPnt(i).Y
            End If
            If DispPnt(i).Y > y_max Then
                y_max = DispPnt(i).Y
            End If
        Next
        '0点が必ず入った矩形を作る
        If x_min > 0.0# Then
            x_min = 0.0#
        End If
        If x_max < 0.0# Then
            x_max = 0.0#
        End If
        If y_min > 0.0# Then
            y_min = 0.0#
        End If
        If y_max < 0.0# Then
            y_max = 0.0#
        End If
        If x_min = 999.9# Then
            x_min = 0.0#
        End If
        If x_max = -999.9# Then
            x_max = 10
        End If
        If y_min = 999.9# Then
            y_min = 0.0#
        End If
        If y_max = -999.9# Then
            y_max = 10.0#
        End If
        Dim x_nakami As Double
        Dim y_nakami As Double
        Dim x_yobi As Double
        Dim y_yobi As Double
        ' A span under 10 gets 1 unit of margin on each side, and a larger span gets 10% on each
        ' side. For example, x 0..4 becomes -1..5, and x 0..50 becomes -5..55.
        If x_max - x_min < 10.0# Then
            x_yobi = x_max + 1.0#
            x_nakami = x_min - 1.0#
        Else
            x_yobi = x_max + (x_max - x_min) * 0.1#
            x_nakami = x_min - (x_max - x_min) * 0.1#
        End If
        If y_max - y_min < 10.0# Then
            y_yobi = y_max + 1.0#
            y_nakami = y_min - 1.0#
        Else
            y_yobi = y_max + (y_max - y_min) * 0.1#
            y_nakami = y_min - (y_max - y_min) * 0.1#
        End If
        x_min = x_nakami
        y_min = y_nakami
        x_max = x_yobi
        y_max = y_yobi
    End Sub

    ''' <summary>
    ''' ブロック追加ボタンクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AddBlockButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6_1.Click
        If ModelGlobalVariables.modelData.形状入力方法 = 1 Then
            ' Uses >= because the block is refused when the total already equals BLKMAX, since
            ' adding would exceed it. ErrorCheck uses > on the total that includes the new block,
            ' so the two limits agree.
            If ModelGlobalVariables.modelData.任意ブロック形状情報.Length + 4 >= BLKMAX Then
                MessageBox.Show("ブロック数が最大数に達しています。最大20個まで登録できます。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        ElseIf ModelGlobalVariables.modelData.任意ブロック形状情報.Length >= BLKMAX Then
            MessageBox.Show("ブロック数が最大数に達しています。最大20個まで登録できます。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' The new block takes the design unit weights, the same set that Button6_4 fills, and a
        ' zero origin. Its length of 0 and single point are both flagged by ErrorCheck until
        ' edited.
        Dim blk As 三次元形状任意ブロック = New 三次元形状任意ブロック With {
            .名称 = "新規ブロック" + (ModelGlobalVariables.modelData.任意ブロック形状情報.Length + 1).ToString,
            .ブロック種別 = 3,
            .単位体積重量_飽和 = Hensu.TJ.MCH,
            .単位体積重量_湿潤 = Hensu.TJ.MCS,
            .単位体積重量_水中 = Hensu.TJ.MCW,
            .ブロック配置基準_X = 0.0,
            .ブロック配置基準_Y = 0.0,
            .ブロック配置基準_Z = 0.0,
            .形状設定_延長 = 0.0,
            .色設定 = System.Drawing.ColorTranslator.ToHtml(Color.LightGray)
        }

        blk.形状設定_構成点 = New 三次元形状任意ブロック形状設定_構成点() {
            New 三次元形状任意ブロック形状設定_構成点() With {.X = 0, .Y = 0}
        }

        With ModelGlobalVariables.modelData
            ' Array.Resize replaces the array, and the new block is stored in its last slot.
            Array.Resize(.任意ブロック形状情報, ModelGlobalVariables.modelData.任意ブロック形状情報.Length + 1)
            ModelGlobalVariables.modelData.任意ブロック形状情報(ModelGlobalVariables.modelData.任意ブロック形状情報.Length - 1) = blk

            'テキストボックスの情報をModelGlobalVariables.modelDataに保存
            GetModelData(ModelGlobalVariables.modelData)

            ' GetModelData runs before BNo moves, so the values in the controls are saved to the
            ' previously selected block. BNo then points at the new block, and SetModelData loads
            ' it into the controls. Swapping these steps would write the old values into the new
            ' block.
            BNo = ModelGlobalVariables.modelData.任意ブロック形状情報.Length - 1

            'モデルデータをテキストボックスに設定
            SetModelData(ModelGlobalVariables.modelData)
        End With
    End Sub

    ''' <summary>
    ''' 選択中ブロック削除ボタン押下時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DeleteBlockButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6_2.Click
        If ModelGlobalVariables.modelData.任意ブロック形状情報.Length <= 0 Then
            Return
        End If

        If MessageBox.Show("選択されているブロックを削除します。よろしいですか？", "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
            Dim BlkList As New List(Of 三次元形状任意ブロック)(ModelGlobalVariables.modelData.任意ブロック形状情報)
            ' BNo must index an existing block here, since RemoveAt throws for -1. Control edits
            ' are not saved first, so they are lost along with the block.
            BlkList.RemoveAt(BNo)
            ModelGlobalVariables.modelData.任意ブロック形状情報 = BlkList.ToArray


            ' Clamps to the new last index. For example, deleting index 2 of 3 selects index 1,
            ' and deleting index 1 of 3 keeps index 1, which now holds the former third block.
            If ModelGlobalVariables.modelData.任意ブロック形状情報.Length > 0 Then
                '削除後の選択インデックスを修正
                BNo = Math.Min(BNo, ModelGlobalVariables.modelData.任意ブロック形状情報.Length - 1)
            Else
                BNo = -1
            End If

            'モデルデータをテキストボックスに設定
            SetModelData(ModelGlobalVariables.modelData)
        End If
    End Sub

    Private Sub ComboBox6_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6_1.SelectedIndexChanged
        ' SelectChangeFlag stays True while this handler runs, so the TextChanged handler does not
        ' rename an item during a selection change.
        SelectChangeFlag = True

        ' While BlockSetFlag is True, the change is ignored and BNo keeps its old value.
        If BlockSetFlag = True Then
            SelectChangeFlag = False
            Return
        End If

        ' The controls are saved into the block that is still selected before BNo changes.
        If BNo >= 0 AndAlso BNo < ModelGlobalVariables.modelData.任意ブロック形状情報.Length Then
            'テキストボックスの情報をModelGlobalVariables.modelDataに保存
            GetModelData(ModelGlobalVariables.modelData)

        End If

        ' SelectedIndex -1 gives BNo = -1, and then nothing is loaded.
        BNo = ComboBox6_1.SelectedIndex
        If BNo >= 0 AndAlso BNo < ModelGlobalVariables.modelData.任意ブロック形状情報.Length Then
            'モデルデータをテキストボックスに設定
            SetModelData(ModelGlobalVariables.modelData)
        End If

        SelectChangeFlag = False
        Return

    End Sub

    ''' <summary>
    ''' 地盤単位体積重量・設計単位体積重量をセット
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UnitWeightSettingButtom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6_3.Click, Button6_5.Click, Button6_4.Click
        ' Fills the three unit-weight boxes with the ground, design or water values to three
        ' decimals. The Else branch covers Button6_5. Visual Basic is case-insensitive, so MCw and
        ' MCW name the same member.
        If sender Is Button6_3 Then
            '地盤単位体積重量
            TextBox6_1.Text = Format(TJ.TCH, "0.000")
            TextBox6_2.Text = Format(TJ.TCS, "0.000")
            TextBox6_3.Text = Format(TJ.TCW, "0.000")
        ElseIf sender Is Button6_4 Then
            '設計単位体積重量
            TextBox6_1.Text = Format(TJ.MCH, "0.000")
            TextBox6_2.Text = Format(TJ.MCS, "0.000")
            TextBox6_3.Text = Format(TJ.MCw, "0.000")
        Else
            '水単位体積重量
            TextBox6_1.Text = Format(TJ.DoH, "0.000")
            TextBox6_2.Text = Format(TJ.DoS, "0.000")
            TextBox6_3.Text = Format(TJ.DoW, "0.000")
        End If

    End Sub
    ''' <summary>
    ''' 配置ブロックコンボボックスの値が変わった場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBox6_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6_1.TextChanged

        ' Typed text that matches no item leaves SelectedIndex at -1. The selected block's list
        ' entry is then renamed to the typed text, except while a selection change is in progress.
        If SelectChangeFlag = False Then
            If BNo >= 0 And ComboBox6_1.SelectedIndex = -1 Then
                ComboBox6_1.Items(BNo) = ComboBox6_1.Text
            End If
        End If

    End Sub

End Class
