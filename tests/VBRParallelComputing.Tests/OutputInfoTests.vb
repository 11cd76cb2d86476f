''' <summary>
''' Action -1 shows the OutputInfo summary: elapsed time, an output directory link, and binding-code
''' parts governed by a flag argument. Flag 1 shows the label and the code link, flag 0 hides all
''' four parts, and flag 2 hides the label but shows the suggested-code link and checkbox. Exit
''' writes out.VB only when the source box is ticked.
''' </summary>
Public Class OutputInfoTests
    Inherits TestBase

    <Fact>
    Public Sub ExitWithSourceTickedWritesTheRDataFileChosenThroughTheChangeLink()
        ' The arguments after the action are: output directory, elapsed time, flag, binding code
        ' path and RData path.
        Run(Sub() Module1.main(Args(-1, P("outdir"), "3:05 hours", "1", P("bind.R"), P("res.RData"))),
            Upon("OutputInfo", Sub(f)
                                   Dim o = DirectCast(f, OutputInfo)
                                   Assert.Equal("Pkg completed in 3:05 hours", o.Label1.Text)
                                   Assert.Equal(P("outdir"), o.OutDirLink.Text)
                                   Assert.True(o.lblBindingRCode.Visible)
                                   Assert.Equal(P("bind.R"), o.lnkBindingRCode.Text)
                                   Assert.Equal(P("res.RData"), o.RDataNewLocation.Text)
                                   o.srcBindingRCode.Checked = True
                                   ' The link is clicked with the pointer, as a user would: only a drawn link answers.
                                   Dim at As Point = o.chgRDataLocation.PointToScreen(New Point(8, 8))
                                   ' PointToScreen turns a point just inside the link's corner
                                   ' into screen coordinates, which xdotool needs for the real
                                   ' pointer.
                                   Process.Start("xdotool", $"mousemove {at.X} {at.Y} click 1").WaitForExit()
                               End Sub),
            Upon("Save As", Sub(f) ChooseFile(f, P("chosen"))),
            Upon("OutputInfo", Sub(f) Click(f, "Exit")))
        ' The chooser was given "chosen", and the written path gains the RData extension.
        Assert.Equal({"False", P("chosen.RData")}, File.ReadAllLines(OutVB))
    End Sub

    <Fact>
    Public Sub BindingPartsFollowTheFlagAndExitUntickedWritesNothing()
        Run(Sub() Module1.main(Args(-1, P("outdir"), "1 hour", "0")),
            Upon("OutputInfo", Sub(f)
                                   Dim o = DirectCast(f, OutputInfo)
                                   Assert.False(o.lblBindingRCode.Visible Or o.lnkBindingRCode.Visible Or o.srcBindingRCode.Visible Or o.chgRDataLocation.Visible)
                                   Click(f, "Exit")
                               End Sub))
        Run(Sub() Module1.main(Args(-1, P("outdir"), "1 hour", "2", P("suggested.R"), P("res.RData"))),
            Upon("OutputInfo", Sub(f)
                                   Dim o = DirectCast(f, OutputInfo)
                                   Assert.False(o.lblBindingRCode.Visible)
                                   Assert.Equal("View suggested Binding R Code", o.lnkBindingRCode.Text)
                                   Assert.True(o.srcBindingRCode.Visible)
                                   Click(f, "Exit")
                               End Sub))
        ' Neither run ticked the source box, so out.VB was never created.
        Assert.False(File.Exists(OutVB))
    End Sub

    <Fact>
    Public Sub ForcedExtensionKeepsAMatchingOneAndAppendsItOtherwise()
        ' A matching extension is kept whatever its case (HTM, ODC for odc, rdata for RData);
        ' otherwise the target is appended. So report.v2 becomes report.v2.html, and res.htm
        ' becomes res.htm.RData because htm is not RData.
        Assert.Equal("report.HTM", ForcedHtmlExtension("report.HTM"))
        Assert.Equal("report.v2.html", ForcedHtmlExtension("report.v2"))
        Assert.Equal("sheet.ODC", ForcedHtmlExtension("sheet.ODC", "odc"))
        Assert.Equal("res.rdata", ForcedHtmlExtension("res.rdata", "RData"))
        Assert.Equal("res.htm.RData", ForcedHtmlExtension("res.htm", "RData"))
    End Sub
End Class
