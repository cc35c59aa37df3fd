' Stand-in for GARDENIALicense2.Class1, the client of the maker's web licence server
' (frmMain.2.vb frmMain_Load, frmMain.12.vb frmMain_FormClosed). No licence server is to be had:
' every call refuses. login1 gives -1 (no licence; not -99, which would switch to the net-key
' file), lock gives False, hms gives False, and nothing is ever granted.
Namespace Global.GARDENIALicense2
    Public Class Class1
        Public Function login1(ByVal ProductNo As Integer, ByVal Product As String, ByVal SerialNo As String, ByVal UserID As String, ByVal Password As String, ByVal UserName As String, ByVal PcNo As String, ByVal Mode As Integer) As Integer
            Return -1
        End Function

        Public Sub ymd(ByVal ProductNo As Integer, ByVal Product As String, ByVal SerialNo As String, ByVal UserID As String, ByVal Password As String, ByVal UserName As String, ByRef LimitDate As String, ByRef Today As String, ByRef ModeFlag As String)
            LimitDate = ""
            Today = ""
            ModeFlag = ""
        End Sub

        Public Function lock(ByVal ProductNo As Integer, ByVal Product As String, ByVal SerialNo As String, ByVal UserID As String, ByVal Password As String, ByVal UserName As String) As Boolean
            Return False
        End Function

        Public Sub Avoid(ByVal ProductNo As Integer, ByVal Product As String, ByVal SerialNo As String, ByVal UserID As String, ByVal Password As String, ByVal UserName As String)
        End Sub

        Public Function logout(ByVal ProductNo As Integer, ByVal Product As String, ByVal SerialNo As String, ByVal UserID As String, ByVal Password As String, ByVal UserName As String) As Integer
            Return -1
        End Function

        Public Function hms(ByVal ProductNo As Integer, ByVal Product As String, ByVal SerialNo As String, ByVal UserID As String, ByVal Password As String, ByVal UserName As String, ByRef ExpireTime As Long, ByRef LimitMode As String, ByRef ModeFlag As String) As Boolean
            ExpireTime = 0
            LimitMode = ""
            Return False
        End Function
    End Class
End Namespace
