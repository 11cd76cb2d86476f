''' <summary>
''' Under action 4, closing the paths dialog raises an "Incomplete problem description" prompt.
''' Confirming with OK ends the child process with code 0 and CANCELLED in out.VB. Cancel instead
''' returns to the paths dialog, whose Ok still writes the path.
''' </summary>
Public Class CancelTests
    Inherits TestBase

    <Fact>
    Public Sub ClosingAndConfirmingWritesCancelledAndEndsTheProgram()
        Assert.Equal(0, Child({"SettingPaths|x", "Incomplete problem description|OK"}, Args(4, "/opt/R.exe")).Item1)
        Assert.Equal({"CANCELLED"}, File.ReadAllLines(OutVB))
    End Sub

    <Fact>
    Public Sub DecliningShowsTheDialogAgain()
        Run(Sub() Module1.main(Args(4, "/opt/R.exe")),
            Upon("SettingPaths", Sub(f) f.Close()),
            Upon("Incomplete problem description", Sub(f) Click(f, "Cancel")),
            Upon("SettingPaths", Sub(f) Click(f, "Ok >>")))
        Assert.Equal({"/opt/R.exe"}, File.ReadAllLines(OutVB))
    End Sub
End Class
