''' <summary>
''' Loads the file at out.RCode into an editable text box, saves the edited text to a file the user
''' chooses, and returns OK when Run is clicked.
''' </summary>
Public Class ViewRBindingCode

#Region "Form controls"

    Private Sub ViewRBindingCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim tot As String = String.Empty
        Dim tmp As String
        If IO.File.Exists(out.RCode) Then
            FileOpen(1, out.RCode, OpenMode.Input)
            While Not EOF(1)
                ' Each line gets vbNewLine appended, so the loaded text always ends with a line
                ' break; if the file is missing, the box keeps its designer text.
                tmp = LineInput(1)
                tot = tot & tmp & vbNewLine
            End While
            FileClose(1)
            BindingRCode.Text = tot
            'display top
            BindingRCode.SelectionLength = 0
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SaveFileDialog1.Filter = "R Code file (*.R, *.txt)|*.R;*.txt"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK AndAlso SaveFileDialog1.FileName <> String.Empty Then
            ' File number 1 is also used on load, and each handler closes it before returning.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            ' PrintLine adds another line terminator after the text.
            PrintLine(1, BindingRCode.Text)
            FileClose(1)
            BindingRCodeFile.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub Run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Run.Click
        DialogResult = DialogResult.OK
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        System.Diagnostics.Process.Start(Instructions)
    End Sub

#End Region

End Class
