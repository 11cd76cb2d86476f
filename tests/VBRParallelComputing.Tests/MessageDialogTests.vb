''' <summary>
''' Action 3 with a log path shows ErrorMsg, and the log path appears in the printed form texts.
''' Exit ends the child with code 0 and no out.VB. MyFlag shows its text in the flag dialog until
''' Ok.
''' </summary>
Public Class MessageDialogTests
    Inherits TestBase

    <Fact>
    Public Sub ErrorPromptShowsTheLogFileAndExitEndsTheProgram()
        Dim result = Child({"ErrorMsg|Exit"}, Args(3, P("run.log")))
        Assert.Equal(0, result.Item1)
        Assert.Contains(P("run.log"), result.Item2)
        Assert.False(File.Exists(OutVB))
    End Sub

    <Fact>
    Public Sub MyFlagShowsItsMessageUntilOk()
        Run(Sub() MyFlag("All done"),
            Upon("flag", Sub(f)
                             Assert.Equal("All done", DirectCast(f, flag).lbl.Text)
                             Click(f, "Ok")
                         End Sub))
    End Sub
End Class
