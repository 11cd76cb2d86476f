''' <summary>
''' Modal dialog whose Ok button closes it by setting DialogResult to OK.
''' </summary>
Public Class ErrorMsg

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        DialogResult = DialogResult.OK
    End Sub

End Class
