' Wires two form events: clicking Button4 opens frm単位体積重量 as a modal dialog, and selecting a tab
' in TabControl設計 hands that tab control to Tab切替Action.
Imports OpenTK.Graphics.OpenGL
Imports System.Drawing.Drawing2D
Imports OpenTK

Imports System.Security.Cryptography
Imports As_Library.DataStore
Imports ExcelWriter
Imports As_Library
Imports As_Library.Class_Ver2
Imports As_Library.Settings
Imports As_CAE

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles Button4 rather than a Button12; ShowDialog blocks until the dialog closes.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button4.Click
        My.Forms.frm単位体積重量.ShowDialog()
    End Sub


    Private Sub TabControl_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl設計.Selecting
        'クリックされたタブコントロールを取得する
        Dim tab As TabControl = DirectCast(sender, TabControl)

        ' Selecting fires before the new tab becomes current, so this runs ahead of the switch.
        Tab切替Action(tab)
    End Sub


End Class
