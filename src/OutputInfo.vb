' Dialog shown after a run finishes. On load it fills its text from shared values: Pkg.Name,
' RunTime, RDataDir and the binding R code settings. Its links open the output folder or the
' binding R code with Process.Start, and OK may write the user's choices to a file.
Imports System.Windows.Forms
Imports System.IO.Path

Public Class OutputInfo

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click

        If srcBindingRCode.Checked Then
            ' Writes two lines to the file named by out.VB: the CleanSimResults checked state,
            ' then the chosen RData path. File number 1 must not already be open.
            FileOpen(1, out.VB, OpenMode.Output)
            PrintLine(1, CleanSimResults.Checked)
            PrintLine(1, RDataNewLocation.Text)
            FileClose(1)
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub OutputInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = Pkg.Name & " completed in " & RunTime
        OutDirLink.Text = RDataDir
        ' The binding R code controls are shown only when SavedBindingRCode is set. For temporary
        ' code, the link shows a fixed caption instead of the path.
        If SavedBindingRCode Then
            lblBindingRCode.Visible = Not BindingRCodeisTmp
            lnkBindingRCode.Visible = True
            lnkBindingRCode.Text = BindingRCode
            chgRDataLocation.Visible = True
            srcBindingRCode.Visible = True
            RDataNewLocation.Visible = True
            RDataNewLocation.Text = RData
            If BindingRCodeisTmp Then
                lnkBindingRCode.Text = "View suggested Binding R Code"
            End If
        End If
    End Sub

    Private Sub lnkBindingRCode_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkBindingRCode.LinkClicked
        ' A temporary file's link text is a caption, not a path, so the path is read from
        ' BindingRCode instead.
        If BindingRCodeisTmp Then
            Process.Start(BindingRCode)
        Else
            Process.Start(lnkBindingRCode.Text)
        End If
    End Sub

    Private Sub OutDirLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles OutDirLink.LinkClicked
        Process.Start(OutDirLink.Text)
    End Sub

    Private Sub srcBindingRCode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles srcBindingRCode.CheckedChanged
        ' CleanSimResults is shown only while its value would be written on OK.
        CleanSimResults.Visible = srcBindingRCode.Checked
    End Sub

    Private Sub chgRDataLocation_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles chgRDataLocation.LinkClicked
        SaveFileDialog1.Filter = "R Data file (*.RData)|*.RData"
        SaveFileDialog1.FileName = GetFileNameWithoutExtension(RDataNewLocation.Text)
        Dim result As Windows.Forms.DialogResult = SaveFileDialog1.ShowDialog()
        ' If the dialog is cancelled or returns an empty name, the current path is kept.
        If result = Windows.Forms.DialogResult.OK AndAlso SaveFileDialog1.FileName <> String.Empty Then RDataNewLocation.Text = ForcedHtmlExtension(SaveFileDialog1.FileName, "RData")
    End Sub
End Class
