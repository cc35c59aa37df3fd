''' <summary>
''' Lets the user view and change three on/off settings kept in the shared Hensu state: Jo.WXYSw,
''' Doa.TeigenSw1Siyou and Jo.KhAllFlg. On load, each stored value selects one button of a radio
''' pair, with 0 mapping to the first button and any other value to the second. OK writes each
''' choice back as 0 or 1 and sets Hensu.DataFlg to 1 only when a value actually differs. Cancel
''' closes without writing anything.
''' </summary>
Public Class frmOption共通

    Private Sub frmOption共通_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Hensu.Jo.WXYSw = 0 Then
            RadioWXYSw0.Checked = True
        Else
            RadioWXYSw1.Checked = True
        End If

        If Hensu.Doa.TeigenSw1Siyou = 0 Then
            RadioTeigenSw1Siyou0.Checked = True
        Else
            RadioTeigenSw1Siyou1.Checked = True
        End If

        If Hensu.Jo.KhAllFlg = 0 Then
            RadioKhAllFlg0.Checked = True
        Else
            RadioKhAllFlg1.Checked = True
        End If
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        If RadioWXYSw0.Checked = True Then
            ' DataFlg is set only on a real change, so pressing OK without changing anything
            ' leaves it as it was.
            If Hensu.Jo.WXYSw <> 0 Then
                Hensu.Jo.WXYSw = 0
                Hensu.DataFlg = 1
            End If
        Else
            ' A stored value such as 2 shows the second button, but OK rewrites it as 1 and counts
            ' that as a change.
            If Hensu.Jo.WXYSw <> 1 Then
                Hensu.Jo.WXYSw = 1
                Hensu.DataFlg = 1
            End If
        End If

        If RadioTeigenSw1Siyou0.Checked = True Then
            If Hensu.Doa.TeigenSw1Siyou <> 0 Then
                Hensu.Doa.TeigenSw1Siyou = 0
                Hensu.DataFlg = 1
            End If
        Else
            If Hensu.Doa.TeigenSw1Siyou <> 1 Then
                Hensu.Doa.TeigenSw1Siyou = 1
                Hensu.DataFlg = 1
            End If
        End If

        If RadioKhAllFlg0.Checked = True Then
            If Hensu.Jo.KhAllFlg <> 0 Then
                Hensu.Jo.KhAllFlg = 0
                Hensu.DataFlg = 1
            End If
        Else
            If Hensu.Jo.KhAllFlg <> 1 Then
                Hensu.Jo.KhAllFlg = 1
                Hensu.DataFlg = 1
            End If
        End If

        Me.Close()
    End Sub
End Class
