Partial Class frmBishop出力
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnWriteBishopData As System.Windows.Forms.Button
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtK0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtC00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtGanmaSu0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtGanmaSi0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtGanmaHo0 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtFai0 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtSuteTop0 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtSuteBtm0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtNoriB0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtNoriKo0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtNeBlkB0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtNeBlkH0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtNeGanma As System.Windows.Forms.TextBox
    Friend WithEvents TxtNeBlkH1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtNeBlkB1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtNoriB1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSuteBtm1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSuteTop1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtNoriKo1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtK1 As System.Windows.Forms.TextBox
End Class
