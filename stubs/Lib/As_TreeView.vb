' Stand-in for As_TreeView.As_TreeView, the maker's tree control of the 3D shape form
' (frm3D形状入力). The form uses only standard TreeView members (Nodes, CheckBoxes, HitTest,
' BeginUpdate/EndUpdate, MouseDown, AfterCheck), so it is a plain TreeView.
Namespace Global.As_TreeView
    Public Class As_TreeView
        Inherits System.Windows.Forms.TreeView
    End Class
End Namespace
