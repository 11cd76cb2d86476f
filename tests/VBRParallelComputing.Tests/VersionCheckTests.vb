''' <summary>
''' The change log named by the fourth argument is read for a "Current version:" marker. A marker
''' naming 2.0, unlike 1.0, the version passed, brings up NewVersionAvailable before the form.
''' Ticking IgnoreThisVersion records 2.0 in DoNotAskMeAgain. A record of any other version is
''' deleted.
''' </summary>
Public Class VersionCheckTests
    Inherits TestBase

    Private Sub ChangeLog(ByVal text As String)
        File.WriteAllText(P("ChangeLog.html"), text)
    End Sub

    <Fact>
    Public Sub IgnoringWithDoNotAskRecordsTheVersionAndSilencesIt()
        ChangeLog("<html><!-- Current version: 2.0 --></html>")
        Run(Sub() Module1.main(Describing()),
            Upon("NewVersionAvailable", Sub(f)
                                            Dim prompt = DirectCast(f, NewVersionAvailable)
                                            Assert.Equal("Version 2.0 of Pkg", prompt.lblVersion.Text)
                                            prompt.IgnoreThisVersion.Checked = True
                                            Click(f, "Ignore")
                                        End Sub), Describe, IgnoreBinding)
        Assert.Equal({"2.0"}, File.ReadAllLines(P("DoNotAskMeAgain")))
        ' No prompt is expected this time; one on top would block Describe from matching, and Run
        ' would time out.
        Run(Sub() Module1.main(Describing()), Describe, IgnoreBinding)
    End Sub

    <Fact>
    Public Sub ADoNotAskFileWithoutTheVersionIsDeletedAndThePromptShows()
        ChangeLog("<!-- Current version: 2.0 -->")
        ' The recorded 1.5 does not match 2.0, so the prompt shows and the file is removed.
        File.WriteAllLines(P("DoNotAskMeAgain"), {"1.5"})
        Run(Sub() Module1.main(Describing()), Upon("NewVersionAvailable", Sub(f) Click(f, "Ignore")), Describe, IgnoreBinding)
        Assert.False(File.Exists(P("DoNotAskMeAgain")))
    End Sub

    <Fact>
    Public Sub NoPromptWithoutAMarkerForTheSameVersionOrForAnUnreadableLog()
        ' Nothing stands for a deleted log. The cases are a marker lacking "Current version:", the
        ' same version, and no log at all.
        For Each content In {"<!-- version 2.0 -->", "<!-- Current version: 1.0 -->", Nothing}
            If content Is Nothing Then File.Delete(P("ChangeLog.html")) Else ChangeLog(content)
            Run(Sub() Module1.main(Describing()), Describe, IgnoreBinding)
        Next
    End Sub

    <Fact>
    Public Sub ExitEndsTheSessionAsCancelled()
        ChangeLog("<!-- Current version: 2.0 -->")
        ' Exit on the prompt ends the child with code 0 and CANCELLED.
        Assert.Equal(0, Child({"NewVersionAvailable|Exit"}, Describing()).Item1)
        Assert.Equal({"CANCELLED"}, File.ReadAllLines(OutVB))
    End Sub
End Class
