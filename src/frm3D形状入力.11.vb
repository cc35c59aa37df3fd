Imports As_TreeView
Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

End Class
