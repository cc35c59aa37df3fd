' Sets what the program's start (My Project/ApplicationEvents.vb) sets before frmMain is made:
' the program folder, whose data files and helper programs the build copies beside the tests.
<SetUpFixture>
Public Class ProgramSetUp
    <OneTimeSetUp>
    Public Shared Sub StartInTheProgramFolder()
        WindowsApplication1.Kyo_PATH = TestContext.CurrentContext.TestDirectory.TrimEnd("/"c, "\"c)
        ChDir(WindowsApplication1.Kyo_PATH)
    End Sub
End Class

' The tests' answers to the program's modal windows.
Module Dialogs
    ' Answers the modal windows that come up while Action runs: a file dialog gets FileName and
    ' its OK, a message box is closed. Their titles are kept in Shown.
    Friend Function 応答(ByVal Action As Func(Of Object), ByVal Shown As List(Of String), Optional ByVal FileName As String = "") As Object
        Dim Tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Tm.Tick, Sub()
                                Dim Fm As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                If Fm Is Nothing Then Exit Sub
                                Shown.Add(Fm.Text)
                                Dim Cb As ComboBox = 全部(Fm).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                                If Cb Is Nothing Then
                                    Fm.Close()
                                Else
                                    Cb.Text = FileName : CType(Fm.AcceptButton, Button).PerformClick()
                                End If
                            End Sub
        Tm.Start()
        Try
            Return Action()
        Finally
            Tm.Stop() : Tm.Dispose()
        End Try
    End Function

    Private Function 全部(ByVal C As Control) As List(Of Control)
        Dim L As New List(Of Control)
        For Each X As Control In C.Controls : L.Add(X) : L.AddRange(全部(X)) : Next
        Return L
    End Function
End Module
