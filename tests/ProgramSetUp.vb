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
