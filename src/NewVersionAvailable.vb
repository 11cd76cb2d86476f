' Dialog announcing a newer version: it shows the version and homepage, opens the homepage or
' changelog on request, and reports the user's choice through DialogResult, optionally appending
' the version to the outfile.DoNotAskMeAgain file first.
Option Strict On
Public Class NewVersionAvailable

    Private Sub Ignore4TheMoment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ignore4TheMoment.Click

        If (IgnoreThisVersion.Checked) Then
            ' Append mode keeps earlier entries, so the file builds up one ignored version per
            ' line.
            FileOpen(1, outfile.DoNotAskMeAgain, OpenMode.Append)
            PrintLine(1, MoreRecentVersion)
            FileClose(1)
        End If

        ' Ignore is returned whether or not the box was ticked, unlike Abort from the close
        ' button.
        Me.DialogResult = Windows.Forms.DialogResult.Ignore 'set the DialogResult property of the form so it can be read by the calling form

    End Sub

    Private Sub NewVersionAvailable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & MoreRecentVersion & " of " & Pkg.Name 'print version in NewVersionAvailable
        LJWebsite.Text = Pkg.Webpage ' display homepage in NewVersionAvailable
    End Sub

    Private Sub LJWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LJWebsite.LinkClicked
        ' Process.Start hands the address to the system's default handler.
        Process.Start(Pkg.Webpage)
    End Sub


    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    Private Sub link2ChangeLog_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link2ChangeLog.LinkClicked
        Process.Start(Pkg.ChangeLog)
    End Sub
End Class
