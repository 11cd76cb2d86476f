Public Class SettingPaths

    Public maxltmp As Integer

#Region "Form Control"

    ''' <summary>
    ''' R.Text changes only when the dialog is confirmed with a file name, so cancelling or an empty
    ''' name never clears or replaces a chosen path.
    ''' </summary>
    Private Sub RBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBrowse.Click
        OpenFileDialog1.Filter = "Executable files (*.exe)|*.exe"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK AndAlso OpenFileDialog1.FileName <> String.Empty Then R.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the modal form; with no path given the form stays open.
    ''' </summary>
    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        If R.Text.Length = 0 Then
            MsgBox("Path to R.exe must be specified.")
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

#End Region

    ''' <summary>
    ''' Without an Effect set here the drop is refused and DragDrop never fires.
    ''' </summary>
    Private Sub RBrowse_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RBrowse.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    Private Sub RBrowse_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RBrowse.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim myFiles() As String
            ' Assign the files to an array.
            myFiles = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' get first file droppend
            Dim fle As String = myFiles(0)
            ' get file type droppend
            Dim extension As String = System.IO.Path.GetExtension(fle).ToLower
            ' Only the first dropped file counts. Shortcuts get a warning, and any other file not
            ' named r.exe (in any case) is ignored without a message.
            If extension = ".lnk" Then
                Dim msg As String = "Sorry, shortcuts are not allowed." & vbNewLine & vbNewLine & _
                    "Please drag-and-drop the relevant .exe file onto button or click it to browse to .exe file."
                MsgBox(msg, MsgBoxStyle.Exclamation, "Shortcuts not allowed")
            ElseIf System.IO.Path.GetFileName(fle).ToLower = "r.exe" Then
                R.Text = fle
            End If
        End If
    End Sub

End Class
