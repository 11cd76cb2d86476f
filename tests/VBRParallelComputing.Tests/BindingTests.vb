''' <summary>
''' Runs action 1 with out.BindingFcts seeded with rbind and c, and drives the binding dialog. The
''' dialog lists those two plus "none". Pairing x with rbind leaves Run hidden, and Run appears once
''' y is paired with none. Undoing x's pairing returns x alone to the saved list and hides Run
''' again. x is then paired with c, and Next writes "y [none]" and "x [c]" to the saved list file,
''' with "True" on the fifth line of out.VB.
''' </summary>
Public Class BindingTests
    Inherits TestBase

    <Fact>
    Public Sub NextWritesEachObjectWithTheFunctionGivenToIt()
        File.WriteAllLines(P("out.BindingFcts"), {"rbind", "c"})
        Run(Sub() Module1.main(Describing()), Describe,
            Upon("Ask4BindingFcts", Sub(f)
                                        Dim a = DirectCast(f, Ask4BindingFcts)
                                        Assert.Equal({"rbind", "c", "none"}, a.BindingFct.Items.Cast(Of String))
                                        a.SavedObjects.SetSelected(0, True) : a.BindingFct.SelectedIndex = 0
                                        Assert.False(a.Run.Visible)
                                        a.SavedObjects.SetSelected(0, True) : a.BindingFct.SelectedIndex = 2
                                        Assert.True(a.Run.Visible)
                                        a.SavedObjectsAlongWithBindingFcts.SetSelected(0, True)
                                        Click(f, "Undo Selected Items")
                                        Assert.Equal({"x"}, a.SavedObjects.Items.Cast(Of String))
                                        Assert.False(a.Run.Visible)
                                        a.SavedObjects.SetSelected(0, True) : a.BindingFct.SelectedIndex = 1
                                        Click(f, "Next >>")
                                    End Sub))
        Assert.Equal({"y [none]", "x [c]"}, File.ReadAllLines(P("out.Objects2SaveList")))
        Assert.Equal("True", File.ReadAllLines(OutVB)(4))
    End Sub
End Class
