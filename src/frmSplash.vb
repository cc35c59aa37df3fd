''' <summary>
''' Fills the splash labels with the application title and "Ver." followed by SystemVer when the
''' form loads.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LblTitle.Text = My.Application.Info.Title
        LblVersion.Text = "Ver." & SystemVer
    End Sub

End Class
