''' <summary>
''' Partial factors (H30) of the pile type, γR, γS and m: stress BubunH30Ku_Ou(Jou), bearing
''' BubunH30Ku_Sj(Jou, 0 引抜杭 / 1 押込支持杭 / 2 押込摩擦杭; (常時, 押込摩擦杭) is not used) and negative
''' skin friction BubunH30Ku_Fu(0 支持力 / 1 杭体応力).
''' </summary>
Public Class frm部分係数H30杭
    ''' <summary>
    ''' Thirteen rows of γR, γS, m: three stress, eight bearing and two negative skin friction rows,
    ''' in the order Load names them and Swap_Ku walks them.
    ''' </summary>
    Private Wrk(12, 2) As Double
    Private ReadOnly 杭種別() As String = {"引抜杭", "押込支持杭", "押込摩擦杭"}

    Private Sub frm部分係数H30杭_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim RowName As New List(Of String)
        For j = 0 To 2
            RowName.Add("応力 " & 状態名(j))
        Next
        For j = 0 To 2
            For k = 0 To 2
                ' Skipping this single pair leaves eight bearing rows; Swap_Ku repeats the same
                ' test so each grid row meets its factor.
                If j <> 0 Or k <> 2 Then RowName.Add("支持力 " & 状態名(j) & " " & 杭種別(k))
            Next
        Next
        RowName.Add("負の周面摩擦 支持力")
        RowName.Add("負の周面摩擦 杭体応力")
        Swap_Ku(0)
        Make_Grid_係数(Grid部分係数, RowName.ToArray(), {"γR", "γS", "m"})
        Set_Grid_係数(Grid部分係数, Wrk)
    End Sub

    Private Function Swap_Ku(ByVal Dir As Integer) As Integer
        Dim F As Integer
        Dim r As Integer = 0
        For j = 0 To 2
            F += Swap_H30(BubunH30Ku_Ou(j), Wrk, r, Dir) : r += 1
        Next
        For j = 0 To 2
            For k = 0 To 2
                If j <> 0 Or k <> 2 Then F += Swap_H30(BubunH30Ku_Sj(j, k), Wrk, r, Dir) : r += 1
            Next
        Next
        For j = 0 To 1
            F += Swap_H30(BubunH30Ku_Fu(j), Wrk, r, Dir) : r += 1
        Next
        Return F
    End Function

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Get_Grid_係数(Grid部分係数, Wrk)
        ' The grid is read into Wrk before Swap_Ku(1); a positive sum of the Swap_H30 results sets
        ' DataFlg, otherwise the form closes without marking a change.
        If Swap_Ku(1) > 0 Then DataFlg = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
