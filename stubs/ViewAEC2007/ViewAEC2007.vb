' Stand-in for ViewAEC2007.exe, the report viewer that 帳票印刷 (frmMain.11.vb) starts with
' "/NotEdit /PDTOPEN" and waits for. It lists the *.PDT report files of the folder it is started in
' (帳票印刷 changes to Kyo_PATH first) and shows the text of the selected one (read only).
Module ViewAEC2007
    Sub Main()
        Application.EnableVisualStyles()
        Dim dir As String = Directory.GetCurrentDirectory()
        Dim frm As New Form With {.Text = "帳票表示 - " & dir, .Size = New Size(1000, 700)}
        Dim lst As New ListBox With {.Dock = DockStyle.Left, .Width = 220}
        Dim txt As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Font = New Font(FontFamily.GenericMonospace, 10)}
        For Each f As String In Directory.GetFiles(dir).OrderBy(Function(s) s)
            If Path.GetExtension(f).ToUpper() = ".PDT" Then lst.Items.Add(Path.GetFileName(f))
        Next
        AddHandler lst.SelectedIndexChanged, Sub()
                                                 txt.Text = ReadText(Path.Combine(dir, CStr(lst.SelectedItem)))
                                                 txt.Select(0, 0)
                                             End Sub
        frm.Controls.Add(txt)
        frm.Controls.Add(lst)
        If lst.Items.Count > 0 Then lst.SelectedIndex = 0
        Application.Run(frm)
    End Sub

    ' The program writes the reports in the system's text encoding: UTF-8 here, Shift-JIS on a
    ' Japanese Windows. Text that is not valid UTF-8 is read as Shift-JIS.
    Function ReadText(f As String) As String
        Dim b As Byte() = File.ReadAllBytes(f)
        Try
            Return New System.Text.UTF8Encoding(False, True).GetString(b)
        Catch ex As System.Text.DecoderFallbackException
            Return System.Text.Encoding.GetEncoding("Shift-JIS").GetString(b)
        End Try
    End Function
End Module
