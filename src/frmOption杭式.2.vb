' A dialog for editing values held in Kui. On load it copies them into text boxes: the allowable
' stresses for index 0 and index 1 as whole numbers, the 押込 and 引抜 resistance lengths (six each)
' to one decimal, and KT_TeiDanSw as a checkbox. OK parses every box with Val, rounds it to that
' same precision, and writes it back only if it differs from the stored value by more than 0.001,
' setting DataFlg to 1 for any change. Cancel only closes.
Option Explicit On

Imports System.Math

Public Class frmOption杭式

    Private Sub frm土質条件オプション_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer


        ' 許容応力 σsa,τsa
        ' 　杭式
        txt400_0.Text = Format(Kui.Z400(0), "0")
        txt490_0.Text = Format(Kui.Z490(0), "0")
        txt490Y_0.Text = Format(Kui.Z490Y(0), "0")
        txt570_0.Text = Format(Kui.Z570(0), "0")
        '　鋼管矢板式
        txt400_1.Text = Format(Kui.Z400(1), "0")
        txt490_1.Text = Format(Kui.Z490(1), "0")
        txt490Y_1.Text = Format(Kui.Z490Y(1), "0")
        txt570_1.Text = Format(Kui.Z570(1), "0")


        ' 押込／引抜せん断の抵抗断面Ｌ

        Dim myTextBox(5) As TextBox


        ' Any stored value other than 1 leaves the box unticked.
        If Kui.KT_TeiDanSw = 1 Then
            CheckSTD.Checked = True
        Else
            CheckSTD.Checked = False
        End If

        myTextBox(0) = TxtSTD00
        myTextBox(1) = TxtSTD10
        myTextBox(2) = TxtSTD20
        myTextBox(3) = TxtSTD30
        myTextBox(4) = TxtSTD40
        myTextBox(5) = TxtSTD50
        For i = 0 To 5
            myTextBox(i).Text = Format(Kui.KT_Osikomi_TeidanL(i), "0.0")
        Next i

        myTextBox(0) = TxtSTD01
        myTextBox(1) = TxtSTD11
        myTextBox(2) = TxtSTD21
        myTextBox(3) = TxtSTD31
        myTextBox(4) = TxtSTD41
        myTextBox(5) = TxtSTD51
        For i = 0 To 5
            myTextBox(i).Text = Format(Kui.KT_Hikinuki_TeidanL(i), "0.0")
        Next i

    End Sub


    ''' <summary>
    ''' Nothing is written to Kui or DataFlg, so all edits in the dialog are dropped.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCancel.Click
        Close()
    End Sub

    Private Sub ButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOK.Click

        Dim i As Integer
        Dim d1, sa As Double
        Dim myTextBox() As TextBox


        ' This is the tolerance for treating a parsed value as changed, so an unchanged value
        ' never sets DataFlg.
        d1 = 0.001
        ' 許容応力 σsa,τsa
        ' 杭式
        sa = Round(Val(txt400_0.Text), 0)
        If Abs(sa - Kui.Z400(0)) > d1 Then
            Kui.Z400(0) = sa
            DataFlg = 1
        End If

        sa = Round(Val(txt490_0.Text), 0)
        If Abs(sa - Kui.Z490(0)) > d1 Then
            Kui.Z490(0) = sa
            DataFlg = 1
        End If
        sa = Round(Val(txt490Y_0.Text), 0)
        If Abs(sa - Kui.Z490Y(0)) > d1 Then
            Kui.Z490Y(0) = sa
            DataFlg = 1
        End If
        sa = Round(Val(txt570_0.Text), 0)
        If Abs(sa - Kui.Z570(0)) > d1 Then
            Kui.Z570(0) = sa
            DataFlg = 1
        End If
        '　鋼管矢板式
        sa = Round(Val(txt400_1.Text), 0)
        If Abs(sa - Kui.Z400(1)) > d1 Then
            Kui.Z400(1) = sa
            DataFlg = 1
        End If
        sa = Round(Val(txt490_1.Text), 0)
        If Abs(sa - Kui.Z490(1)) > d1 Then
            Kui.Z490(1) = sa
            DataFlg = 1
        End If
        sa = Round(Val(txt490Y_1.Text), 0)
        If Abs(sa - Kui.Z490Y(1)) > d1 Then
            Kui.Z490Y(1) = sa
            DataFlg = 1
        End If
        sa = Round(Val(txt570_1.Text), 0)
        If Abs(sa - Kui.Z570(1)) > d1 Then
            Kui.Z570(1) = sa
            DataFlg = 1
        End If


        ' 押込／引抜せん断の抵抗断面Ｌ
        ReDim myTextBox(5)

        ' The switch is stored as 1 or 0 only. A stored value of 2 with the box unticked becomes 0
        ' and sets DataFlg.
        If CheckSTD.Checked = True Then
            If Kui.KT_TeiDanSw <> 1 Then
                Kui.KT_TeiDanSw = 1
                DataFlg = 1
            End If
        Else
            If Kui.KT_TeiDanSw <> 0 Then
                Kui.KT_TeiDanSw = 0
                DataFlg = 1
            End If
        End If

        myTextBox(0) = TxtSTD00
        myTextBox(1) = TxtSTD10
        myTextBox(2) = TxtSTD20
        myTextBox(3) = TxtSTD30
        myTextBox(4) = TxtSTD40
        myTextBox(5) = TxtSTD50
        For i = 0 To 5
            ' Rounding to one decimal matches the "0.0" display from Load, so a value shown
            ' unchanged compares equal. For example, "12.34" is stored as 12.3.
            sa = Round(Val(myTextBox(i).Text), 1)
            If Abs(sa - Kui.KT_Osikomi_TeidanL(i)) > d1 Then
                Kui.KT_Osikomi_TeidanL(i) = sa
                DataFlg = 1
            End If
        Next i

        myTextBox(0) = TxtSTD01
        myTextBox(1) = TxtSTD11
        myTextBox(2) = TxtSTD21
        myTextBox(3) = TxtSTD31
        myTextBox(4) = TxtSTD41
        myTextBox(5) = TxtSTD51
        For i = 0 To 5
            sa = Round(Val(myTextBox(i).Text), 1)
            If Abs(sa - Kui.KT_Hikinuki_TeidanL(i)) > d1 Then
                Kui.KT_Hikinuki_TeidanL(i) = sa
                DataFlg = 1
            End If
        Next i

        ' The dialog closes only after every write, and DataFlg stays at 1 if any single field
        ' changed.
        Close()
    End Sub

    Private Sub txt_Leave0_0(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSTD00.Leave, TxtSTD01.Leave, TxtSTD31.Leave, TxtSTD30.Leave, TxtSTD21.Leave, TxtSTD20.Leave, TxtSTD11.Leave, TxtSTD51.Leave, TxtSTD50.Leave, TxtSTD41.Leave, TxtSTD40.Leave, TxtSTD10.Leave
        ' sender is typed Object, so Text is resolved at run time. The box then shows exactly the
        ' one-decimal value OK will read.
        sender.Text = Format(Val(sender.Text), "0.0")
    End Sub

    Private Sub txt_Leave0(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt400_0.Leave, txt490_0.Leave, txt490Y_0.Leave, txt570_0.Leave, txt400_1.Leave, txt490_1.Leave, txt490Y_1.Leave, txt570_1.Leave
        ' Whole-number counterpart for the stress boxes, matching the rounding to 0 decimals in
        ' OK.
        sender.text = Format(Val(sender.text), "0")
    End Sub

    Private Sub txt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxtSTD00.MouseDown, TxtSTD01.MouseDown, TxtSTD31.MouseDown, TxtSTD30.MouseDown, TxtSTD21.MouseDown, TxtSTD20.MouseDown, TxtSTD11.MouseDown, TxtSTD51.MouseDown, TxtSTD50.MouseDown, TxtSTD41.MouseDown, TxtSTD40.MouseDown, TxtSTD10.MouseDown, txt400_0.MouseDown, txt490_0.MouseDown, txt490Y_0.MouseDown, txt570_0.MouseDown, txt400_1.MouseDown, txt490_1.MouseDown, txt490Y_1.MouseDown, txt570_1.MouseDown
        ' Selecting the whole text on click lets typing replace the value instead of inserting
        ' into it.
        sender.SelectAll()
    End Sub


    Private Sub txt400_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt400_0.TextChanged

    End Sub
End Class
