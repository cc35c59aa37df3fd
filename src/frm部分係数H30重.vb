''' <summary>
''' Partial factors (H30) of the gravity type: γR, γS and m of BubunH30Ju(side 0 = 海→ / 1 = ←陸,
''' Jou, 0 = 滑動 / 1 = 転倒); the bearing capacity takes mB from the safety factors instead.
''' </summary>
Public Class frm部分係数H30重
    Private Wrk(11, 2) As Double

    Private Sub frm部分係数H30重_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim RowName As New List(Of String)
        For Each a As String In {"海→", "←陸"}
            For Each b As String In {"永続", "地震", "異常"}
                For Each c As String In {"滑動", "転倒"}
                    RowName.Add(a & " " & b & " " & c)
                Next
            Next
        Next
        Swap_Ju(0)
        Make_Grid_係数(Grid部分係数, RowName.ToArray(), {"γR", "γS", "m"})
        Set_Grid_係数(Grid部分係数, Wrk)
    End Sub

    Private Function Swap_Ju(ByVal Dir As Integer) As Integer
        Dim F As Integer
        For a = 0 To 1
            For b = 0 To 2
                For c = 0 To 1
                    F += Swap_H30(BubunH30Ju(a, b, c), Wrk, a * 6 + b * 2 + c, Dir)
                Next
            Next
        Next
        Return F
    End Function

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Get_Grid_係数(Grid部分係数, Wrk)
        If Swap_Ju(1) > 0 Then DataFlg = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
