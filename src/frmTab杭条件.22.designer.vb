Partial Class frmTab杭条件
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pnl継手B1 As System.Windows.Forms.Panel
    Friend WithEvents Txt継手位置応力低減率1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt継手位置1 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl継手A1 As System.Windows.Forms.Panel
    Friend WithEvents Cmb杭厚継1 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt杭厚直接継1 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl杭寸法3 As System.Windows.Forms.Panel
    Friend WithEvents Txt杭の単重3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt杭のヤング係数3 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl継手A3 As System.Windows.Forms.Panel
    Friend WithEvents Txt杭厚直接継3 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb杭厚継3 As System.Windows.Forms.ComboBox
    Friend WithEvents PnlカタログH鋼3 As System.Windows.Forms.Panel
    Friend WithEvents Label376 As System.Windows.Forms.Label
    Friend WithEvents Cmb系列3 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl継手B3 As System.Windows.Forms.Panel
    Friend WithEvents Txt継手位置応力低減率3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt継手位置3 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl鋼管3 As System.Windows.Forms.Panel
    Friend WithEvents Label379 As System.Windows.Forms.Label
    Friend WithEvents Label380 As System.Windows.Forms.Label
    Friend WithEvents Txt外径直接3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt杭厚直接本3 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb杭厚本3 As System.Windows.Forms.ComboBox
    Friend WithEvents PnlH鋼3 As System.Windows.Forms.Panel
    Friend WithEvents Label381 As System.Windows.Forms.Label
    Friend WithEvents CmbH鋼設置方向3 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtH鋼フランジ3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtH鋼ウェブ3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtH鋼幅3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtH鋼高さ3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Txt傾斜角3 As System.Windows.Forms.TextBox
    Friend WithEvents Label378 As System.Windows.Forms.Label
    Friend WithEvents Cmb杭種継3 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt埋込長3 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb杭種本3 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt杭長3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt杭間隔3 As System.Windows.Forms.TextBox
End Class
