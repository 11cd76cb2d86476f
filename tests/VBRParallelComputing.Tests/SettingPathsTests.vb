''' <summary>
''' Action 4 shows SettingPaths with the R path taken from the arguments, and Ok writes the shown
''' path as the only line of out.VB. An empty path gets a warning and the form stays open. Drops are
''' simulated on RBrowse: R.EXE is accepted whatever its case, a .lnk raises a shortcut prompt, and
''' other files are ignored. A browse cancelled after a drop keeps the dropped path.
''' </summary>
Public Class SettingPathsTests
    Inherits TestBase

    <Fact>
    Public Sub OkWritesTheShownPathToOutVB()
        Run(Sub() Module1.main(Args(4, "/opt/R/bin/R.exe")),
            Upon("SettingPaths", Sub(f)
                                     Assert.Equal("/opt/R/bin/R.exe", DirectCast(f, SettingPaths).R.Text)
                                     Click(f, "Ok >>")
                                 End Sub))
        Assert.Equal({"/opt/R/bin/R.exe"}, File.ReadAllLines(OutVB))
    End Sub

    <Fact>
    Public Sub OkWithNoPathWarnsAndKeepsTheFormOpen()
        Run(Sub() Module1.main(Args(4, "")),
            Upon("SettingPaths", Sub(f) Click(f, "Ok >>")),
            Upon("VBRParallelComputing", Sub(f)
                                             Assert.Equal("Path to R.exe must be specified.", Message(f))
                                             Click(f, "OK")
                                         End Sub),
            Upon("SettingPaths", Sub(f)
                                     DirectCast(f, SettingPaths).R.Text = "/usr/lib/R/R.exe"
                                     Click(f, "Ok >>")
                                 End Sub))
        Assert.Equal({"/usr/lib/R/R.exe"}, File.ReadAllLines(OutVB))
    End Sub

    ''' <summary>
    ''' Calls the protected Control.OnDragDrop through reflection, so RBrowse's DragDrop handlers
    ''' run with a one-path FileDrop payload and no real drag.
    ''' </summary>
    Private Shared Sub Drop(ByVal dropped As String)
        Dim data As New DataObject(DataFormats.FileDrop, New String() {dropped})
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
            Module1.SettingPaths.RBrowse, {New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.All)})
    End Sub

    <Fact>
    Public Sub DropTakesROnlyAndWarnsOnShortcuts()
        Run(Sub()
                ' These drops run in the body on the form thread, and the shortcut prompt raised
                ' by the .lnk is answered by the step. The final assert shows that notes.txt left
                ' the accepted path unchanged.
                For Each dropped In {"/opt/R/bin/R.EXE", "/home/u/R.lnk", "/opt/R/notes.txt"}
                    Drop(dropped)
                Next
                Assert.Equal("/opt/R/bin/R.EXE", Module1.SettingPaths.R.Text)
            End Sub,
            Upon("Shortcuts not allowed", Sub(f) Click(f, "OK")))
    End Sub

    <Fact>
    Public Sub ACancelledBrowseKeepsThePathDroppedAfterAnEarlierOne()
        ' An empty R.exe gives the Open dialog an existing file to pick.
        File.WriteAllText(P("R.exe"), "")
        Run(Sub() Module1.main(Args(4, "")),
            Upon("SettingPaths", Sub(f) DirectCast(f, SettingPaths).RBrowse.PerformClick()),
            Upon("Open", Sub(f) ChooseFile(f, P("R.exe"))),
            Upon("SettingPaths", Sub(f)
                                     ' The drop replaces the browsed path, and the cancelled
                                     ' browse that follows must neither restore nor clear it.
                                     Drop("/opt/R/bin/R.exe")
                                     DirectCast(f, SettingPaths).RBrowse.PerformClick()
                                 End Sub),
            Upon("Open", Sub(f) Click(f, "Cancel")),
            Upon("SettingPaths", Sub(f) Click(f, "Ok >>")))
        Assert.Equal({"/opt/R/bin/R.exe"}, File.ReadAllLines(OutVB))
    End Sub
End Class
