' Switches the form's working area between eight tab controls from menu items and toolbar buttons,
' and enables or disables inputs from the choice of 基礎 and 検討方法 radio buttons. A menu or button
' click first runs GetValue and then SetValue. It then picks a tab control by the sender's name
' and hands it to ToolStrip2ClickAction. That method hides every tab control, moves two shared tab
' pages between TabControl杭条件 and TabControl矢板条件, places and shows the chosen control, and finally
' calls Tab切替Action. The 基礎 choice decides which of the 杭条件 and 矢板条件 buttons and menu items are
' enabled, so it controls which of those two tab controls can be reached this way.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All eight buttons are unchecked and all eight tab controls hidden before the Select Case
    ''' runs, so at most one button ends up checked. Matching is by Name, so the tab controls need
    ''' distinct names. A WTab that matches no case is still placed and shown, but no button is
    ''' checked.
    ''' </summary>
    Sub ToolStrip2ClickAction(ByVal WTab As TabControl)

        ToolStripButton壁体.Checked = False
        ToolStripButton設計.Checked = False
        ToolStripButton検討ケース.Checked = False
        ToolStripButton支持.Checked = False
        ToolStripButton外力.Checked = False
        ToolStripButton水位.Checked = False
        ToolStripButton杭条件.Checked = False
        ToolStripButton矢板条件.Checked = False

        frmTab壁体構成.TabControl壁体.Visible = False
        TabControl設計.Visible = False
        frmTab検討ケース.TabControl検討ケース.Visible = False
        frmTab外力諸元.TabControl外力.Visible = False
        frmTab支持力.TabControl支持.Visible = False
        frmTab水位.TabControl水位.Visible = False
        frmTab杭条件.TabControl杭条件.Visible = False
        frmTab矢板条件.TabControl矢板条件.Visible = False

        Select Case WTab.Name
            Case frmTab外力諸元.TabControl外力.Name
                ToolStripButton外力.Checked = True
            Case TabControl設計.Name
                ToolStripButton設計.Checked = True
            Case frmTab検討ケース.TabControl検討ケース.Name
                ToolStripButton検討ケース.Checked = True
            Case frmTab壁体構成.TabControl壁体.Name
                ToolStripButton壁体.Checked = True
            Case frmTab支持力.TabControl支持.Name
                ToolStripButton支持.Checked = True
            Case frmTab水位.TabControl水位.Name
                ToolStripButton水位.Checked = True
            Case frmTab杭条件.TabControl杭条件.Name
                ToolStripButton杭条件.Checked = True

                ' TabPage土質条件 and TabPage計算条件 belong to frmTab杭条件 but are shown under whichever of
                ' TabControl杭条件 or TabControl矢板条件 is active. A control has only one parent, so
                ' each page is removed from the other control before it is added here.
                If frmTab杭条件.TabPage土質条件.Parent Is frmTab矢板条件.TabControl矢板条件 Then
                    frmTab矢板条件.TabControl矢板条件.Controls.Remove(frmTab杭条件.TabPage土質条件)
                    frmTab杭条件.TabControl杭条件.Controls.Add(frmTab杭条件.TabPage土質条件)
                End If
                If frmTab杭条件.TabPage計算条件.Parent Is frmTab矢板条件.TabControl矢板条件 Then
                    frmTab矢板条件.TabControl矢板条件.Controls.Remove(frmTab杭条件.TabPage計算条件)
                    frmTab杭条件.TabControl杭条件.Controls.Add(frmTab杭条件.TabPage計算条件)
                    ' Add appends to the end, so removing and re-adding TabPage杭頭部 moves it behind
                    ' the page just appended; for example pages 杭頭部, 土質条件 become 土質条件, 計算条件, 杭頭部.
                    ' This happens only when 計算条件 had to be moved back.
                    frmTab杭条件.TabControl杭条件.Controls.Remove(frmTab杭条件.TabPage杭頭部)
                    frmTab杭条件.TabControl杭条件.Controls.Add(frmTab杭条件.TabPage杭頭部)

                End If
            Case frmTab矢板条件.TabControl矢板条件.Name
                ToolStripButton矢板条件.Checked = True

                ' The reverse move; TabPage杭頭部 stays in TabControl杭条件 and is not touched here.
                If frmTab杭条件.TabPage土質条件.Parent Is frmTab杭条件.TabControl杭条件 Then
                    frmTab杭条件.TabControl杭条件.Controls.Remove(frmTab杭条件.TabPage土質条件)
                    frmTab矢板条件.TabControl矢板条件.Controls.Add(frmTab杭条件.TabPage土質条件)
                End If
                If frmTab杭条件.TabPage計算条件.Parent Is frmTab杭条件.TabControl杭条件 Then
                    frmTab杭条件.TabControl杭条件.Controls.Remove(frmTab杭条件.TabPage計算条件)
                    frmTab矢板条件.TabControl矢板条件.Controls.Add(frmTab杭条件.TabPage計算条件)
                End If
        End Select

        ' Fills the gap between the toolbar and the status bar; for example ToolStrip2.Bottom 50
        ' and StatusStrip1.Top 600 give Height 550. Width is left unchanged.
        WTab.Top = ToolStrip2.Bottom
        WTab.Left = 0
        WTab.Height = StatusStrip1.Top - ToolStrip2.Bottom
        WTab.Visible = True

        ' Runs only after the control is sized and visible.
        Tab切替Action(WTab)
    End Sub

    ''' <summary>
    ''' One handler serves all sixteen menu items and buttons. GetValue and SetValue run on every
    ''' click, even one on the tab already shown, before any switch. sender is Object, so
    ''' sender.name is resolved at run time. A sender matching none of the pairs gets only GetValue
    ''' and SetValue.
    ''' </summary>
    Private Sub 壁体構成ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 設計条件ToolStripMenuItem.Click, 壁体構成ToolStripMenuItem.Click, ToolStripButton壁体.Click, ToolStripButton外力.Click, ToolStripButton設計.Click, 外力諸元ToolStripMenuItem.Click, ToolStripButton支持.Click, 支持層ToolStripMenuItem.Click, ToolStripButton水位.Click, 水位ToolStripMenuItem.Click, ToolStripButton検討ケース.Click, 検討ケースToolStripMenuItem.Click, ToolStripButton杭条件.Click, 杭条件ToolStripMenuItem.Click, ToolStripButton矢板条件.Click, 矢板条件ToolStripMenuItem.Click

        GetValue()
        SetValue()

        If sender.name = 壁体構成ToolStripMenuItem.Name Or sender.name = ToolStripButton壁体.Name Then
            ToolStrip2ClickAction(frmTab壁体構成.TabControl壁体)
        ElseIf sender.name = 設計条件ToolStripMenuItem.Name Or sender.name = ToolStripButton設計.Name Then
            ToolStrip2ClickAction(TabControl設計)
        ElseIf sender.name = 検討ケースToolStripMenuItem.Name Or sender.name = ToolStripButton検討ケース.Name Then
            ToolStrip2ClickAction(frmTab検討ケース.TabControl検討ケース)
        ElseIf sender.name = 支持層ToolStripMenuItem.Name Or sender.name = ToolStripButton支持.Name Then
            ToolStrip2ClickAction(frmTab支持力.TabControl支持)
        ElseIf sender.name = 外力諸元ToolStripMenuItem.Name Or sender.name = ToolStripButton外力.Name Then
            ToolStrip2ClickAction(frmTab外力諸元.TabControl外力)
        ElseIf sender.name = 水位ToolStripMenuItem.Name Or sender.name = ToolStripButton水位.Name Then
            ToolStrip2ClickAction(frmTab水位.TabControl水位)
        ElseIf sender.name = 杭条件ToolStripMenuItem.Name Or sender.name = ToolStripButton杭条件.Name Then
            ToolStrip2ClickAction(frmTab杭条件.TabControl杭条件)
        ElseIf sender.name = 矢板条件ToolStripMenuItem.Name Or sender.name = ToolStripButton矢板条件.Name Then
            ToolStrip2ClickAction(frmTab矢板条件.TabControl矢板条件)
        End If

    End Sub

    Private Sub Radio基礎形状_CheckedChanged(sender As Object, e As EventArgs) Handles Radio杭式.CheckedChanged, Radio重力式.CheckedChanged, Radio矢板式.CheckedChanged
        Dim WRadio As RadioButton
        ' The three handled controls are all RadioButtons, so this assignment does not fail.
        WRadio = sender

        基礎RadioButtonChangedAction(WRadio)

    End Sub

    Private Sub 基礎RadioButtonChangedAction(ByVal WRadio As RadioButton)
        ' Unchecking the previous button also raises CheckedChanged; ignoring it means each change
        ' of 基礎 is handled once, by the newly checked button.
        If WRadio.Checked = True Then
            If WRadio.Name = Radio重力式.Name Then

                Dim Wim基礎 As Image
                ' The path is built from Kyo_PATH; Image.FromFile throws if the file is missing
                ' and keeps the file open while the image exists.
                Wim基礎 = Image.FromFile(Kyo_PATH & "/Material/mng基礎重力式.png")

                Pic基礎形状.BackgroundImage = Wim基礎
                Pic基礎形状.BackgroundImageLayout = ImageLayout.Center

                TabPage重力式.Enabled = True
                TabPage杭式.Enabled = False
                TabPage矢板式.Enabled = False

                ' 杭条件 navigation is enabled only under 杭式 and 矢板条件 navigation only under 矢板式, so
                ' under 重力式 neither of those tab controls can be opened from the toolbar or menu.
                ToolStripButton杭条件.Enabled = False
                杭条件ToolStripMenuItem.Enabled = False
                ToolStripButton矢板条件.Enabled = False
                矢板条件ToolStripMenuItem.Enabled = False

                RadioBubunH19.Enabled = True

            ElseIf WRadio.Name = Radio杭式.Name Then

                Dim Wim基礎 As Image
                Wim基礎 = Image.FromFile(Kyo_PATH & "/Material/mng基礎杭式.png")

                Pic基礎形状.BackgroundImage = Wim基礎
                Pic基礎形状.BackgroundImageLayout = ImageLayout.Center

                TabPage重力式.Enabled = False
                TabPage杭式.Enabled = True
                TabPage矢板式.Enabled = False

                ToolStripButton杭条件.Enabled = True
                杭条件ToolStripMenuItem.Enabled = True
                ToolStripButton矢板条件.Enabled = False
                矢板条件ToolStripMenuItem.Enabled = False

                RadioBubunH19.Enabled = True

            ElseIf WRadio.Name = Radio矢板式.Name Then

                Dim Wim基礎 As Image
                ' 矢板式 shows the same picture as 杭式.
                Wim基礎 = Image.FromFile(Kyo_PATH & "/Material/mng基礎杭式.png")

                Pic基礎形状.BackgroundImage = Wim基礎
                Pic基礎形状.BackgroundImageLayout = ImageLayout.Center

                TabPage重力式.Enabled = False
                TabPage杭式.Enabled = False
                TabPage矢板式.Enabled = True

                ToolStripButton杭条件.Enabled = False
                杭条件ToolStripMenuItem.Enabled = False
                ToolStripButton矢板条件.Enabled = True
                矢板条件ToolStripMenuItem.Enabled = True

                ' RadioBubunH19 is disabled only under 矢板式; the other two branches enable it
                ' again. Its Checked state is not changed here.
                RadioBubunH19.Enabled = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' 検討方法 (Tag 0 安全率法, 1 部分係数法H19, 2 部分係数法H30): the factor inputs that the chosen
    ''' method does not use are disabled. The 重力式 safety factors stay enabled, as H30 takes mB
    ''' from their bearing values.
    ''' </summary>
    Private Sub Radio検討方法_CheckedChanged(sender As Object, e As EventArgs) Handles RadioAnzen.CheckedChanged, RadioBubunH19.CheckedChanged, RadioBubunH30.CheckedChanged
        ' As with 基礎, the event from the button being unchecked is skipped; sender.Checked is
        ' resolved at run time.
        If sender.Checked = False Then Exit Sub
        ' Each group follows one radio button's Checked state, so while one method is checked,
        ' just one of Group部分係数, GroupBox22 and GroupBox杭式安全率 is enabled.
        Group部分係数.Enabled = RadioBubunH19.Checked
        GroupBox22.Enabled = RadioBubunH30.Checked
        GroupBox杭式安全率.Enabled = RadioAnzen.Checked
        Btn部分係数詳細H19杭式.Enabled = RadioBubunH19.Checked
        Btn部分係数詳細H30杭式.Enabled = RadioBubunH30.Checked
    End Sub

End Class
