' Handles the input form's UI events. Each tab switch first calls GetModelData on the form-level
' modelData. It then rebuilds the 3D model and the total length on tab 0, or calls SetModelData on
' tab 4, and always updates the help label. Numeric text boxes are reformatted to three decimals
' when focus leaves them and select their whole text on click, and three of them trigger
' CalSpanLength. Entering controls on the door-stop tab swaps its guide picture, and hovering over
' pages or groups sets the help text.
Option Explicit On
Imports System.Math
Imports OpenTK
Imports OpenTK.Graphics
Imports OpenTK.Graphics.OpenGL
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Partial Class frm3D形状入力
    Inherits System.Windows.Forms.Form

#Region "グローバル変数の定義"

#End Region


#Region "フォームイベント"

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Runs on every tab switch, before the per-tab branch, so the Make3DModel and SetModelData
        ' calls below see modelData after this call.
        Call GetModelData(modelData)

        ' Only indices 0 and 4 do more than set help text. Index 0 rebuilds the model into
        ' PltParts and then recomputes the total length, while index 4 calls SetModelData. These
        ' strings match those in HelpMessage_MouseEnter, so keep them in step.
        If TabControl1.SelectedIndex = 0 Then
            Call Make3DModel(PltParts, modelData)
            Call CalTotalLength(modelData)
            Label_Help.Text = "入力した形状を3D描画で確認することができます"
        ElseIf TabControl1.SelectedIndex = 1 Then
            Label_Help.Text = "陸閘の戸当りを設定します"
        ElseIf TabControl1.SelectedIndex = 2 Then
            Label_Help.Text = "陸閘の底版(開口部)を設定します"
        ElseIf TabControl1.SelectedIndex = 3 Then
            Label_Help.Text = "陸閘の底版(格納部)を設定します"
        ElseIf TabControl1.SelectedIndex = 4 Then
            Call SetModelData(modelData)
            Label_Help.Text = "任意の断面形状(XY面)から延長方向(Z方向)に押し出した形状を設定します"
        End If

    End Sub

    Private Sub Text_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles TextBox2_2.Leave, TextBox2_3.Leave, TextBox2_4.Leave, TextBox2_5.Leave, TextBox2_6.Leave, _
            TextBox2_7.Leave, TextBox2_8.Leave, TextBox2_9.Leave, TextBox2_10.Leave, TextBox2_11.Leave, TextBox2_14.Leave, TextBox2_13.Leave, _
             TextBox3_2.Leave, TextBox3_3.Leave, TextBox3_4.Leave, TextBox3_5.Leave, TextBox3_6.Leave, _
            TextBox3_7.Leave, TextBox3_8.Leave, TextBox3_9.Leave, TextBox3_10.Leave, TextBox3_11.Leave, _
             TextBox4_2.Leave, TextBox4_3.Leave, TextBox4_4.Leave, TextBox4_5.Leave, TextBox4_6.Leave, _
            TextBox4_7.Leave, TextBox4_8.Leave, TextBox4_9.Leave, TextBox4_10.Leave, TextBox2_15.Leave, _
              TextBox5_2.Leave, TextBox5_3.Leave, TextBox5_4.Leave, TextBox5_5.Leave, TextBox5_6.Leave, _
            TextBox5_7.Leave, TextBox5_8.Leave, TextBox5_9.Leave, TextBox5_10.Leave, _
              TextBox6_1.Leave, TextBox6_2.Leave, TextBox6_3.Leave, TextBox6_4.Leave, TextBox6_5.Leave, _
            TextBox6_6.Leave, TextBox6_7.Leave
        ' Val reads the leading numeric part and yields 0 when there is none, so "12.5abc" becomes
        ' "12.500" and "abc" becomes "0.000". sender is used late-bound as a TextBox.
        sender.Text = Format(Val(sender.Text), "0.000")

        ' The span length is recalculated only when TextBox2_7, TextBox2_11 or TextBox2_13 loses
        ' focus; the other boxes are only reformatted.
        If sender Is TextBox2_7 Or sender Is TextBox2_11 Or sender Is TextBox2_13 Then
            Call CalSpanLength()
        End If
    End Sub

    Private Sub Text_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
              Handles TextBox2_2.MouseDown, TextBox2_3.MouseDown, TextBox2_4.MouseDown, TextBox2_5.MouseDown, TextBox2_6.MouseDown, _
            TextBox2_7.MouseDown, TextBox2_8.MouseDown, TextBox2_9.MouseDown, TextBox2_10.MouseDown, TextBox2_11.MouseDown, TextBox2_14.MouseDown, TextBox2_13.MouseDown, _
             TextBox3_2.MouseDown, TextBox3_3.MouseDown, TextBox3_4.MouseDown, TextBox3_5.MouseDown, TextBox3_6.MouseDown, _
            TextBox3_7.MouseDown, TextBox3_8.MouseDown, TextBox3_9.MouseDown, TextBox3_10.MouseDown, TextBox3_11.MouseDown, _
             TextBox4_2.MouseDown, TextBox4_3.MouseDown, TextBox4_4.MouseDown, TextBox4_5.MouseDown, TextBox4_6.MouseDown, _
            TextBox4_7.MouseDown, TextBox4_8.MouseDown, TextBox4_9.MouseDown, TextBox4_10.MouseDown, _
              TextBox5_2.MouseDown, TextBox5_3.MouseDown, TextBox5_4.MouseDown, TextBox5_5.MouseDown, TextBox5_6.MouseDown, _
            TextBox5_7.MouseDown, TextBox5_8.MouseDown, TextBox5_9.MouseDown, TextBox5_10.MouseDown, _
              TextBox6_1.MouseDown, TextBox6_2.MouseDown, TextBox6_3.MouseDown, TextBox6_4.MouseDown, TextBox6_5.MouseDown, _
            TextBox6_6.MouseDown, TextBox6_7.MouseDown
        ' Selecting the whole value on click lets a newly typed number replace the old one instead
        ' of being inserted into it.
        sender.SelectAll()
    End Sub

    Private Sub ImageChange_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles TextBox2_1.Enter, TextBox2_2.Enter, TextBox2_3.Enter, TextBox2_4.Enter, TextBox2_5.Enter, TextBox2_6.Enter, _
          TextBox2_7.Enter, TextBox2_8.Enter, TextBox2_9.Enter, TextBox2_10.Enter, TextBox2_11.Enter, TextBox2_12.Enter, TextBox2_13.Enter, TextBox2_14.Enter, _
           Button2_1.Enter, _
         GroupBox2_1.MouseEnter, GroupBox2_2.MouseEnter, GroupBox2_3.MouseEnter, GroupBox2_6.MouseEnter, GroupBox2_7.MouseEnter, _
          TextBox2_1.MouseEnter, TextBox2_2.MouseEnter, TextBox2_3.MouseEnter, TextBox2_4.MouseEnter, TextBox2_5.MouseEnter, TextBox2_6.MouseEnter, _
          TextBox2_7.MouseEnter, TextBox2_8.MouseEnter, TextBox2_9.MouseEnter, TextBox2_10.MouseEnter, TextBox2_11.MouseEnter, TextBox2_12.MouseEnter, TextBox2_13.MouseEnter, TextBox2_14.MouseEnter, _
           Button2_1.MouseEnter
        ' Both keyboard focus (Enter) and mouse hover (MouseEnter) arrive here. The first branch
        ' covers GroupBox2_1 to 2_3, TextBox2_2 to 2_4, TextBox2_8 to 2_10 and Button2_1. The
        ' second branch covers GroupBox2_6 and TextBox2_1, 2_5 to 2_7 and 2_11. The remaining
        ' senders (GroupBox2_7 and TextBox2_12 to 2_14) fall to the third image, as does any
        ' control added to Handles without being listed here.
        If sender Is GroupBox2_1 OrElse sender Is GroupBox2_2 OrElse sender Is GroupBox2_3 OrElse sender Is TextBox2_2 OrElse sender Is TextBox2_3 OrElse sender Is TextBox2_4 OrElse _
            sender Is TextBox2_8 OrElse sender Is TextBox2_9 OrElse sender Is TextBox2_10 OrElse sender Is Button2_1 Then

            PictureBox2_1.Image = My.Resources.戸当り
        ElseIf sender Is GroupBox2_6 OrElse sender Is TextBox2_1 OrElse sender Is TextBox2_5 OrElse sender Is TextBox2_6 OrElse sender Is TextBox2_7 OrElse sender Is TextBox2_11 Then
            PictureBox2_1.Image = My.Resources.戸当り右
        Else
            PictureBox2_1.Image = My.Resources.戸当り左
        End If

    End Sub

    ''' <summary>
    ''' Gp is a Vector3d structure held as a field, so its X, Y and Z can be assigned in place. The
    ''' parameterless constructor leaves every member empty or zero.
    ''' </summary>
    Private Class PartsVolume
        Public Nm As String
        Public Vv As Double
        Public Gp As Vector3d
        Public Sub New()
            Nm = ""
            Vv = 0.0
            Gp.X = 0 : Gp.Y = 0 : Gp.Z = 0
        End Sub
        Public Sub New(ByVal newV As Double, ByVal newX As Double, ByVal newY As Double, ByVal newZ As Double, _
                       ByVal newNm As String)
            Vv = newV
            Gp.X = newX : Gp.Y = newY : Gp.Z = newZ
            Nm = newNm
        End Sub
    End Class
    ''' <summary>
    ''' Holds an integer LN, a point Gp and a value DT. As in PartsVolume, the components of Gp are
    ''' assigned in place, and the parameterless constructor zeroes everything.
    ''' </summary>
    Private Class ViewOrder
        Public LN As Integer
        Public Gp As Vector3d
        Public DT As Double
        Public Sub New()
            LN = 0
            Gp.X = 0 : Gp.Y = 0 : Gp.Z = 0
            DT = 0.0
        End Sub
        Public Sub New(ByVal _LN As Integer, ByVal _X As Double, ByVal _Y As Double, ByVal _Z As Double, ByVal _DT As Double)
            LN = _LN
            Gp.X = _X
            Gp.Y = _Y
            Gp.Z = _Z
            DT = _DT
        End Sub
    End Class

    ''' <summary>
    ''' The help texts for TabPage1, 2, 4, 5 and 6 are the same strings used for tab indices 0 to 4
    ''' in TabControl1_SelectedIndexChanged, so edit a message in both places. A sender not matched
    ''' here leaves the label unchanged.
    ''' </summary>
    Private Sub HelpMessage_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.MouseEnter, TabPage2.MouseEnter, GroupBox1_1.MouseEnter, TabPage4.MouseEnter, TabPage5.MouseEnter, TabPage6.MouseEnter, GlControl1.MouseEnter, GroupBox1_3.MouseEnter
        If sender Is TabPage1 Then
            Label_Help.Text = "入力した形状を3D描画で確認することができます"
        ElseIf sender Is GroupBox1_1 Then
            Label_Help.Text = "3D描画の背景色を変更することができます"
        ElseIf sender Is GroupBox1_3 Then
            Label_Help.Text = "陸閘細部設計の形状に合わせた入力をすることができます"
        ElseIf sender Is GlControl1 Then
            Label_Help.Text = "マウスの左ドラッグで回転、右ドラッグで移動、ホイールでズームイン/ズームアウトができます"
        ElseIf sender Is TabPage2 Then
            Label_Help.Text = "陸閘の戸当りを設定します"
        ElseIf sender Is TabPage4 Then
            Label_Help.Text = "陸閘の底版(開口部)を設定します"
        ElseIf sender Is TabPage5 Then
            Label_Help.Text = "陸閘の底版(格納部)を設定します"
        ElseIf sender Is TabPage6 Then
            Label_Help.Text = "任意の断面形状(XY面)から延長方向(Z方向)に押し出した形状を設定します"
        End If
    End Sub

#End Region

End Class
