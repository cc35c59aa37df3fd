''' <summary>
''' Dialog for editing the name shown in frmTab壁体構成.Label37: OK copies a changed name into Jo.GName,
''' that label and frmMain.TxtGName, and Endtype becomes 1 for OK or 0 for Cancel.
''' </summary>
Public Class frm業務名称
    Public Endtype As Integer
    Private Sub frm設計条件_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox34.Text = frmTab壁体構成.Label37.Text
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' An unchanged name leaves everything untouched, including DataFlg.
        If frmTab壁体構成.Label37.Text = TextBox34.Text Then
        Else
            Jo.GName = TextBox34.Text

            frmTab壁体構成.Label37.Text = Jo.GName
            frmMain.TxtGName.Text = Jo.GName
            DataFlg = 1

        End If
        Endtype = 1
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Endtype = 0

        Me.Close()
    End Sub
End Class
