' Gathers the form's text-box inputs into the SDWOut parameter record when either of two buttons
' is clicked, then acts on which button it was. Each box is passed, with its matching SDWOut
' member, to EtcTool.GetDataFlg. Any call that returns 1 sets DataFlg to 1. The write button then
' calls Copy on SDWOutBack and runs Make_SuberiData(2), while the OK button closes the form.
Partial Public Class frmBishop出力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SDWOut is public so outside code can supply it, and the handler below passes each of its
    ''' members to GetDataFlg, indexes 0 and 1 for the arrays.
    ''' </summary>
    Public SDWOut As SDWOut_Para
    Dim SDWOutBack As SDWOut_Para

    Friend WithEvents TxtC01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtGanmaSu1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtGanmaSi1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtGanmaHo1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFai1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' One handler serves both buttons, so the inputs are gathered the same way for either and only
    ''' the final branch differs.
    ''' </summary>
    Private Sub BtnBishoporOK(sender As Object, e As EventArgs) Handles BtnWriteBishopData.Click, BtnOK.Click

        ' Each check is a separate If, not ElseIf, so every text box reaches GetDataFlg even after
        ' DataFlg is set. DataFlg is only ever set to 1 here and never cleared, so it ends at 1 if
        ' any call returned 1.
        If EtcTool.GetDataFlg(SDWOut.SuteTop(0), TxtSuteTop0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.SuteTop(1), TxtSuteTop1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.SuteBtm(0), TxtSuteBtm0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.SuteBtm(1), TxtSuteBtm1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.NoriB(0), TxtNoriB0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.NoriB(1), TxtNoriB1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.NoriKo(0), TxtNoriKo0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.NoriKo(1), TxtNoriKo1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.NeBlkB(0), TxtNeBlkB0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.NeBlkB(1), TxtNeBlkB1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.NeBlkH(0), TxtNeBlkH0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.NeBlkH(1), TxtNeBlkH1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        ' NeGanma is the only single value; every other member is read at index 0 and index 1.
        If EtcTool.GetDataFlg(SDWOut.NeGanma, TxtNeGanma, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.Fai(0), TxtFai0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.Fai(1), TxtFai1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.GanmaHo(0), TxtGanmaHo0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.GanmaHo(1), TxtGanmaHo1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.GanmaSi(0), TxtGanmaSi0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.GanmaSi(1), TxtGanmaSi1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.GanmaSu(0), TxtGanmaSu0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.GanmaSu(1), TxtGanmaSu1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.C0(0), TxtC00, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.C0(1), TxtC01, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        If EtcTool.GetDataFlg(SDWOut.K(0), TxtK0, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If
        If EtcTool.GetDataFlg(SDWOut.K(1), TxtK1, 3, 0.00001) = 1 Then
            DataFlg = 1
        End If

        ' sender is typed Object, so .name is resolved at run time. A sender whose name matches
        ' neither button does nothing after the inputs are read.
        If sender.name = BtnWriteBishopData.Name Then
            ' The write button keeps the form open: Copy on SDWOutBack with SDWOut runs first,
            ' then Make_SuberiData with argument 2.
            SDWOutBack.Copy(SDWOut)
            Make_SuberiData(2)
        ElseIf sender.name = BtnOK.Name Then
            ' OK closes the form without calling Make_SuberiData, and the gathered values stay in
            ' SDWOut.
            Me.Close()
        End If
    End Sub

End Class
