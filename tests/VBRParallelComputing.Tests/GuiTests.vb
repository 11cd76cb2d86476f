''' <summary>
''' Exercises the problem-description form: what Next writes under action 1 and the order of its
''' validations. It also covers name extraction from R code, loading a file, the saved list, and the
''' help menu. Only the first test goes through main. The others open the form directly with
''' ShowDialog and drive it through Driver steps, each step matched to the form on top.
''' </summary>
Public Class GuiTests
    Inherits TestBase

    <Fact>
    Public Sub NextWritesTheDescriptionAndIgnoreWritesThePlainNames()
        Run(Sub() Module1.main(Describing("3", "20")), Describe, IgnoreBinding)
        ' The processors and loops come back exactly as given, and IgnoreBinding makes the saved
        ' list plain names, with no "[function]" suffix.
        Assert.Equal({P("results"), "3", "20", "False", "False"}, File.ReadAllLines(OutVB))
        ' The R code is written as typed, its CRLF kept.
        Assert.Equal("x <- 1" & vbCrLf & "y = x + 1", File.ReadAllText(P("out.RCode")))
        Assert.Equal({"x", "y"}, File.ReadAllLines(P("out.Objects2SaveList")))
    End Sub

    <Fact>
    Public Sub NextReportsTheFirstInvalidFieldAndKeepsTheForm()
        ' Each change clears the previous error and exposes the next, so changes(i) pairs with
        ' messages(i). The checks run in this order: R code, saved objects, directory, processors
        ' present, processors an integer, loops. The seventh change leaves nothing invalid, so the
        ' form closes.
        Dim changes As Action(Of GUI)() = {
            Sub(g) g.NLoops.Text = "10",
            Sub(g) g.RCode.Text = "x <- 1",
            Sub(g) g.SavedObjects.Items.Add("x"),
            Sub(g)
                g.OutputDirectory.Text = Dir
                ' An empty processors field gets its own message, separate from the non-integer
                ' one.
                g.NProcessors2Use.Text = ""
            End Sub,
            Sub(g) g.NProcessors2Use.Text = "2.5",
            Sub(g)
                g.NProcessors2Use.Text = "4"
                ' Zero loops fails the check because it is not positive.
                g.NLoops.Text = "0"
            End Sub,
            Sub(g) g.NLoops.Text = "5"}
        Dim messages = {"R Code text box was left empty." & vbCrLf & "No R Code to submit!",
                        "No R object was added to the Saved Objects list",
                        "Please choose a directory where to save R objects.",
                        "Please enter (or pick from the list) the number of processors to use.",
                        "Number of processors must be a positive integer.",
                        "Number of loops must be a positive integer."}
        ' The last change has no Error step. A stray extra prompt would keep ShowDialog from
        ' returning, and Run would time out.
        Dim steps As New List(Of UiStep)
        For i = 0 To changes.Length - 1
            ' Locals declared inside the loop body are fresh on each pass, so each lambda keeps
            ' its own change and message even though the steps run after the loop ends.
            Dim change = changes(i)
            steps.Add(Upon("GUI", Sub(f)
                                      change(DirectCast(f, GUI))
                                      Click(f, "Next >>")
                                  End Sub))
            If i < messages.Length Then
                Dim expected = messages(i)
                steps.Add(Upon("Error", Sub(f)
                                            Assert.Equal(expected, Message(f))
                                            Click(f, "OK")
                                        End Sub))
            End If
        Next
        Run(Sub() Assert.Equal(DialogResult.OK, Module1.GUI.ShowDialog()), steps.ToArray())
        ' Only x, added by the third change, is saved.
        Assert.Equal({"x"}, SavedObject)
    End Sub

    <Fact>
    Public Sub ExtractionListsAssignedNamesOnceWhateverTheLineEnds()
        Run(Sub() Module1.GUI.ShowDialog(),
            Upon("GUI", Sub(f)
                            Dim g = DirectCast(f, GUI)
                            ' Bare line feeds, as Mono's TextBox ends typed lines, beside a CRLF.
                            g.RCode.Text = String.Join(vbLf, {"a <- list(b = 2)", "print(a)", "z[1] <- 3 # w <- 1", "y = a" & vbCr, "a <- 5"})
                            ' Expected names come in order of first appearance. "a <- list(b = 2)"
                            ' gives a but not the inner b, "print(a)" gives nothing, "z[1] <- 3 #
                            ' w <- 1" gives z without the index or the commented w, "y = a" with
                            ' its stray CR gives y, and the repeated a is dropped.
                            Click(f, ">>>> Extract Objects List >>>>")
                            Assert.Equal({"a", "z", "y"}, g.lov.Items.Cast(Of String))
                            f.Close()
                        End Sub))
    End Sub

    <Fact>
    Public Sub BrowseLoadsAFileAndTheListsAddWithoutDuplicatesAndDropTheSelection()
        ' The file is written with bare LFs, and the box is expected to show CRLFs, so loading
        ' converts line ends.
        File.WriteAllText(P("code.R"), "a <- 1" & vbLf & "b <- 2" & vbLf & "c <- 3" & vbLf)
        Run(Sub() Module1.GUI.ShowDialog(),
            Upon("GUI", Sub(f) DirectCast(f, GUI).Browse.PerformClick()),
            Upon("Open", Sub(f) ChooseFile(f, P("code.R"))),
            Upon("GUI", Sub(f)
                            Dim g = DirectCast(f, GUI)
                            Assert.Equal("a <- 1" & vbCrLf & "b <- 2" & vbCrLf & "c <- 3" & vbCrLf, g.RCode.Text)
                            Click(f, ">>>> Extract Objects List >>>>")
                            Click(f, "Select All")
                            Click(f, ">>>> Add to Saved List >>>>")
                            ' A second Add of the same selection must not duplicate the names.
                            Click(f, ">>>> Add to Saved List >>>>")
                            Assert.Equal({"a", "b", "c"}, g.SavedObjects.Items.Cast(Of String))
                            g.SavedObjects.SetSelected(0, True)
                            g.SavedObjects.SetSelected(2, True)
                            ' Dropping items 0 and 2 removes a and c together, leaving b.
                            Click(f, "Drop Selected")
                            Assert.Equal({"b"}, g.SavedObjects.Items.Cast(Of String))
                            f.Close()
                        End Sub))
    End Sub

    <Fact>
    Public Sub HelpMenuNamesTheTemporaryFolderAndOpensTheManual()
        ' On Mono the system's opener runs an executable file itself: this manual marks that it was opened.
        File.WriteAllText(P("manual"), "#!/bin/sh" & vbLf & "touch " & P("opened") & vbLf)
        ' The opener only runs the manual if it is executable.
        Process.Start("chmod", "+x " & P("manual")).WaitForExit()
        ' Pkg.Name supplies the "Pkg" in the message box title and text.
        Module1.Pkg.Name = "Pkg"
        Module1.Instructions = P("manual")
        Run(Sub() Module1.GUI.ShowDialog(),
            Upon("GUI", Sub(f)
                            ' TmpDir is set inside the step, just before the click, so the handler
                            ' reads this value.
                            TmpDir = "/tmp/pkg"
                            DirectCast(f, GUI).ViewTempDir.PerformClick()
                        End Sub),
            Upon("Pkg temporary files", Sub(f)
                                            Assert.Equal("Temporary files for Pkg are saved to directory" & vbCrLf & "/tmp/pkg", Message(f))
                                            Click(f, "OK")
                                        End Sub),
            Upon("GUI", Sub(f)
                            ' With TmpDir emptied, the same menu reports that the folder is not
                            ' set.
                            TmpDir = ""
                            DirectCast(f, GUI).ViewTempDir.PerformClick()
                        End Sub),
            Upon("Pkg temporary files", Sub(f)
                                            Assert.Equal("Directory location for temporary files storage is not set yet.", Message(f))
                                            Click(f, "OK")
                                        End Sub),
            Upon("GUI", Sub(f)
                            ' Opening the manual runs asynchronously, so the marker file is polled
                            ' after Run returns.
                            DirectCast(f, GUI).MenuItem2.PerformClick()
                            f.Close()
                        End Sub))
        ' The loop waits at most 50 × 100 ms, about five seconds, for the marker.
        For i = 1 To 50
            If File.Exists(P("opened")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(File.Exists(P("opened")))
    End Sub
End Class
