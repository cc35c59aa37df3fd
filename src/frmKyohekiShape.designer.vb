Partial Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents As_TreeView1 As As_TreeView.As_TreeView
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents GlControl2 As OpenTK.GLControl
    Friend WithEvents GlControl1 As OpenTK.GLControl
    Friend WithEvents Timer1 As Timer
    Friend WithEvents GroupBox1_1 As GroupBox
    Friend WithEvents RadioButton1_1 As RadioButton
    Friend WithEvents RadioButton1_2 As RadioButton
    Friend WithEvents GroupBox1_2 As GroupBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents PictureBox2_1 As PictureBox
    Friend WithEvents TextBox2_1 As TextBox
    Friend WithEvents Label2_1 As Label
    Friend WithEvents GroupBox2_1 As GroupBox
    Friend WithEvents Label2_4 As Label
    Friend WithEvents Label2_3 As Label
    Friend WithEvents Label2_2 As Label
    Friend WithEvents TextBox2_4 As TextBox
    Friend WithEvents TextBox2_3 As TextBox
    Friend WithEvents TextBox2_2 As TextBox
    Friend WithEvents GroupBox2_2 As GroupBox
    Friend WithEvents TextBox2_6 As TextBox
    Friend WithEvents TextBox2_5 As TextBox
    Friend WithEvents Label2_6 As Label
    Friend WithEvents Label2_5 As Label
    Friend WithEvents TextBox2_7 As TextBox
    Friend WithEvents Label2_7 As Label
    Friend WithEvents GroupBox2_3 As GroupBox
    Friend WithEvents Panel2_1 As Panel
    Friend WithEvents Button2_1 As Button
    Friend WithEvents GroupBox2_4 As GroupBox
    Friend WithEvents Label2_9 As Label
    Friend WithEvents Label2_8 As Label
End Class
