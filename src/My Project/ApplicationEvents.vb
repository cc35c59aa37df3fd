Namespace My

    Partial Friend Class MyApplication

        '*** 起動時: プログラムのフォルダと設定 ***
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Trailing separators are trimmed so that callers can join Kyo_PATH with "\" and a
            ' file name.
            Kyo_PATH = System.IO.Path.GetFullPath(System.Windows.Forms.Application.StartupPath).TrimEnd(System.IO.Path.DirectorySeparatorChar, "\"c)
            ' When the setting is absent, the default string "False" is converted.
            g_VerCheckFlag = CBool(GetSetting("WKYOX3", "Settings", "VerCheckFlag", "False"))
        End Sub

    End Class
End Namespace
