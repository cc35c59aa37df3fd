''' <summary>
''' Holds licence state and checks it against a hardware key, a registry setting and a local key
''' file. GetNetMode picks the start mode from the registry. Sp_Pro_Env and funLogin query the key
''' through oSuperPro. NetKey_On reads the key file, caches its limit in NetKeyLimit and switches
''' NetMode to 99. SP_MODE, which Sp_Pro_Env sets to 1 or -1, drives the status text in Expiry_Msg
''' and Sp_Pro_Menu_Check, which enables saving only when SP_MODE is positive.
''' </summary>
Module License
    '*** ライセンス(プロテクト)関連 ***
    Public NetMode As Integer                   '起動モード 0:SPキー 1:ネットワークキー 2:Webライセンス 99:Webライセンス(ネットキー)
    Public SP_MODE As Integer                   'ライセンス状態 >0:認証済み -1:未認証 -99:ネットキーモード
    Public Srial_No As String = ""
    Public g_UserID As String = ""
    Public g_UserPass As String = ""
    Public g_UserName As String = ""
    Public g_UserPcno As String = ""
    Public g_PDC As Integer
    Public g_ModeFlag As String = ""
    Public g_WebLicense As GARDENIALicense2.Class1
    Public oSuperPro As Superpro
    Public g_Avoid As Boolean
    Public LMDate As String = ""                'ライセンス有効期限
    Public TDDate As String = ""                '本日(ライセンスサーバー)

    Private Const LicKey As String = "Software\GARDENIA Applications\GARDENIALicense2"
    Private Const NetKeyFile As String = "NetKey.DAT"
    Private Const SpDeveloperID As Integer = 0  'SPキーの開発者ID(ここでは不明)
    Private NetKeyLimit As String = "0"         'NetKey.DATの使用期限

    '*** 起動モードを取得する(未設定はWebライセンス) ***
    Public Sub GetNetMode()
        Dim Buf As String = GetRegValue(LicKey & "\WKYOX1", "NETMODE")
        ' A missing key or value, or any non-numeric text, falls back to mode 2.
        NetMode = If(IsNumeric(Buf), CInt(Buf), 2)
    End Sub

    Public Function GetRegValue(ByVal KeyName As String, ByVal ValueName As String) As String
        ' Opened read-only under HKEY_CURRENT_USER. A missing value yields the default "".
        Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KeyName)
            If Key Is Nothing Then Return ""
            Return CStr(Key.GetValue(ValueName, ""))
        End Using
    End Function

    Public Function GetRegWORD(ByVal KeyName As String, ByVal ValueName As String) As Integer
        Dim Buf As String = GetRegValue(KeyName, ValueName)
        ' Absent or non-numeric values read as 0.
        Return If(IsNumeric(Buf), CInt(Buf), 0)
    End Function

    '*** SPキー(スタンドアロン) ***
    Public Sub Sp_Pro_Env()
        SP_MODE = If(oSuperPro.FindKey(SpDeveloperID, "RNBO_STANDALONE"), 1, -1)
    End Sub

    '*** ネットワークキー ***
    Public Function funLogin() As Integer
        ' Unlike Sp_Pro_Env, this only returns 1 or -1 and does not set SP_MODE.
        Return If(oSuperPro.FindKey(SpDeveloperID, "RNBO_SPN_ALL_MODES"), 1, -1)
    End Function

    Public Function funLogout() As Integer
        oSuperPro.Release()
        Return 0
    End Function

    '*** ネットキー(NetKey.DAT: ユーザーID, PC番号, 使用期限) ***
    Private Function NetKey_Read() As String
        ' The name is relative, so it resolves against the current working directory.
        If Not System.IO.File.Exists(NetKeyFile) Then Return "0"
        Dim Buf() As String = System.IO.File.ReadAllLines(NetKeyFile)
        ' The file counts only for the same user ID and PC number. Otherwise the same "0" is
        ' returned as for a missing file.
        If Buf.Length < 3 OrElse Buf(0) <> g_UserID OrElse Buf(1) <> g_UserPcno Then Return "0"
        Return Buf(2)
    End Function

    Private Function NetKey_Valid(ByVal Limit As String) As Boolean
        ' A limit with no time of day is read as midnight at its start, so the key stops passing
        ' as soon as that day begins.
        Return IsDate(Limit) AndAlso Now <= CDate(Limit)
    End Function

    Public Function NetKey_On() As Integer
        NetKeyLimit = NetKey_Read()
        If Not NetKey_Valid(NetKeyLimit) Then Return -1
        ' NetMode changes only after a valid key has been found.
        NetMode = 99
        Return 1
    End Function

    Public Function NetKey_Avoid() As Boolean
        ' Re-reads the file on each call and changes no state.
        Return NetKey_Valid(NetKey_Read())
    End Function

    Public Sub NetKey_Create(ByVal Limit As String)
        ' The line order matches what NetKey_Read checks.
        System.IO.File.WriteAllLines(NetKeyFile, {g_UserID, g_UserPcno, Limit})
    End Sub

    Public Function NetKey_Limit(ByVal BeforeLimitDate As Boolean) As String
        ' True returns the cached limit even after it has expired. The cache holds "0" until
        ' NetKey_On runs.
        If BeforeLimitDate OrElse NetKey_Valid(NetKeyLimit) Then Return NetKeyLimit
        Return "0"
    End Function

    '*** ライセンス状態の表示(期限の近いときはメッセージ) ***
    Public Sub Expiry_Msg(ByVal frm As Form)
        Dim Msg As String = "ライセンス未認証"
        If SP_MODE > 0 Then
            Msg = "ライセンス認証済み"
            If IsDate(LMDate) Then
                ' Days left are counted from the server date when TDDate parses, and from the
                ' local date otherwise. Thirty days or fewer brings up the notice.
                Dim Nokori As Long = DateDiff(DateInterval.Day, If(IsDate(TDDate), CDate(TDDate), Today), CDate(LMDate))
                Msg = "ライセンス有効期限 " & Format(CDate(LMDate), "yyyy/MM/dd")
                If Nokori <= 30 Then MessageBox.Show(frm, "ライセンスの有効期限は " & Format(CDate(LMDate), "yyyy/MM/dd") & " です。(残り " & Nokori & " 日)", "ライセンス有効期限", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        For Each Ctl As Control In frm.Controls
            ' Only StatusStrips placed directly on the form get the label.
            If TypeOf Ctl Is StatusStrip Then CType(Ctl, StatusStrip).Items.Add(New ToolStripStatusLabel(Msg) With {.Name = "LblLicense"})
        Next
    End Sub

    '*** プロテクトによるメニュー利用制限: 未認証ではデータを保存できない ***
    Public Sub Sp_Pro_Menu_Check()
        Dim Sw As Boolean = SP_MODE > 0
        frmMain.上書き保存SToolStripMenuItem.Enabled = Sw
        frmMain.ToolStripButton3.Enabled = Sw
        frmMain.名前を付けて保存AToolStripMenuItem.Enabled = Sw
    End Sub

End Module
