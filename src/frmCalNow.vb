''' <summary>
''' Runs the solver kyohcal.exe in Kyo_PATH on the A_DATA.CAL written by the caller (the file
''' itself tells the solver whether A_KEKKA.CAL or W_KEKKA.CAL is wanted) and waits for it, polling
''' with Timer1 so the window stays responsive. EndType is read by the caller after ShowDialog.
''' </summary>
Public Class frmCalNow
    Public EndType As Integer
    Private CalProcess As Process
    Private StartTime As Date

    Private Sub frmCalNow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EndType = Hensu.CalEndStatus.Sucess
        StartTime = Now
        ProgressBar1.Value = 0
        Label経過時間.Text = ""
        Dim Psi As New ProcessStartInfo(System.IO.Path.Combine(Kyo_PATH, "kyohcal.exe"))
        Psi.WorkingDirectory = Kyo_PATH
        Psi.UseShellExecute = False
        Psi.CreateNoWindow = True
        Try
            CalProcess = Process.Start(Psi)
        Catch ex As Exception
            MsgBox("「kyohcal.exe」を起動できません" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "計算エラー")
            CalProcess = Nothing
            EndType = Hensu.CalEndStatus.Canncel
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End Try
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If CalProcess.HasExited Then
            Timer1.Stop()
            Me.Close()
            Exit Sub
        End If
        Label経過時間.Text = "経過時間 " & Format(Int((Now - StartTime).TotalSeconds), "0") & " 秒"
        ProgressBar1.Value = (ProgressBar1.Value + 5) Mod (ProgressBar1.Maximum + 1)
    End Sub

    ' 中止 keeps what the solver has written so far; キャンセル makes the caller discard it.
    Private Sub Button中止_Click(sender As Object, e As EventArgs) Handles Button中止.Click
        EndType = Hensu.CalEndStatus.EndButton
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        EndType = Hensu.CalEndStatus.Canncel
        Me.Close()
    End Sub

    ' Closing while the solver still runs (buttons or the window's close box) stops it; without a
    ' button the run counts as cancelled.
    Private Sub frmCalNow_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Stop()
        If CalProcess Is Nothing Then Exit Sub
        If Not CalProcess.HasExited Then
            If EndType = Hensu.CalEndStatus.Sucess Then EndType = Hensu.CalEndStatus.Canncel
            Try
                CalProcess.Kill()
                CalProcess.WaitForExit()
            Catch ex As InvalidOperationException
                '終了直後
            End Try
        End If
        CalProcess.Dispose()
        CalProcess = Nothing
    End Sub
End Class
