''' <summary>
''' Action 200 loads a binding code file into ViewRBindingCode, turning LF into CRLF. Run &gt;&gt;
''' writes "False" followed by the shown code to out.VB. After a Save to..., Run writes "True" and
''' the saved path instead.
''' </summary>
Public Class ViewRBindingCodeTests
    Inherits TestBase

    <Fact>
    Public Sub RunWritesFalseAndTheShownCode()
        File.WriteAllText(P("code.R"), "a <- 1" & vbLf & "b <- 2" & vbLf)
        Run(Sub() Module1.main(Args(200, P("code.R"))),
            Upon("ViewRBindingCode", Sub(f)
                                         Assert.Equal("a <- 1" & vbCrLf & "b <- 2" & vbCrLf, DirectCast(f, ViewRBindingCode).BindingRCode.Text)
                                         Click(f, "Run >>")
                                     End Sub))
        ' The trailing empty line shows that a line end is written after the code's own final one.
        Assert.Equal({"False", "a <- 1", "b <- 2", ""}, File.ReadAllLines(OutVB))
    End Sub

    <Fact>
    Public Sub SaveToWritesTheCodeThereAndItsPathToOutVB()
        File.WriteAllText(P("code.R"), "a <- 1" & vbLf)
        Run(Sub() Module1.main(Args(200, P("code.R"))),
            Upon("ViewRBindingCode", Sub(f) Click(f, "Save to...")),
            Upon("Save As", Sub(f) ChooseFile(f, P("kept.R"))),
            Upon("ViewRBindingCode", Sub(f)
                                         ' An edit after saving, then a cancelled Save to..., leaves the file as saved.
                                         DirectCast(f, ViewRBindingCode).BindingRCode.Text = "edited"
                                         Click(f, "Save to...")
                                     End Sub),
            Upon("Save As", Sub(f) Click(f, "Cancel")),
            Upon("ViewRBindingCode", Sub(f) Click(f, "Run >>")))
        ' kept.R holds the code as saved before the edit, so the cancelled second save wrote
        ' nothing.
        Assert.Equal({"a <- 1", ""}, File.ReadAllLines(P("kept.R")))
        Assert.Equal({"True", P("kept.R")}, File.ReadAllLines(OutVB))
    End Sub
End Class
