Public Class Ask4BindingFcts

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private FirstLoad As Boolean = True
    Private Sub Ask4BindingFcts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If FirstLoad Then
            'Don't allow to load the code twice
            FirstLoad = False
            'Load all the saved objects
            Dim I As Integer
            For I = 0 To UBound(SavedObject)
                SavedObjects.Items.Add(SavedObject(I))
            Next I
            'Load all the binding functions written so far
            If System.IO.File.Exists(Out.BindingFcts) Then
                FileOpen(1, Out.BindingFcts, OpenMode.Input)
                Do Until EOF(1)
                    BindingFct.Items.Add(LineInput(1))
                Loop
                FileClose(1)
            End If
            'Add the option that the user does not wish to register a binding function for the selected objects
            BindingFct.Items.Add(NullBindingFct)
            'Make sure there is something highlighted in the list box so that the user interface does not freeze
            If SavedObjects.Items.Count = 1 Then SavedObjects.SetSelected(0, True)
        End If
    End Sub

    Private Sub SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAll.Click
        SelectAllItems(SavedObjects)
    End Sub

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' The arrow label acts as the button that registers typed function names not in the list.
        RegisterBindingFct()
    End Sub

    Private Sub UndoSelectedItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoSelectedItems.Click
        Dim O As Object, strOAllBinds As String()
        If SavedObjectsAlongWithBindingFcts.SelectedItems.Count > 0 Then
            For Each O In SavedObjectsAlongWithBindingFcts.SelectedItems
                ' Splitting on whitespace keeps the text before the first space, so this relies on
                ' object names holding no spaces to restore the bare name without its " [fct]"
                ' suffix.
                strOAllBinds = O.split()
                SavedObjects.Items.Add(strOAllBinds(0))
            Next
        End If
        DropSelectedItems(SavedObjectsAlongWithBindingFcts)
        Run.Visible = (SavedObjects.Items.Count = 0)
    End Sub


    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        WriteBindingRCode = False
        ' Ignore tells the caller to skip writing the binding code.
        Me.DialogResult = DialogResult.Ignore
    End Sub

    Private Sub Run_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Run.Click
        WriteBindingRCode = True
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BindingFct_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingFct.TextChanged
        'If User switches between many binding functions as to which one is the suitable one, ask them for which one
        'they mean to register for the selected items
        Dim J As Integer = BindingFct.SelectedIndex
        If SavedObjects.SelectedItems.Count > 0 And J >= 0 Then
            ' The handler runs on every keystroke, so registering only when the text equals the
            ' selected entry stops partial typing from being registered.
            If BindingFct.Text = BindingFct.Items(J) Then
                RegisterBindingFct()
            End If
        End If
    End Sub

    Private Function RegisterBindingFct()
        Dim O
        If SavedObjects.SelectedItems.Count > 0 And BindingFct.Text.Trim.Length > 0 Then
            'Name select objects
            For Each O In SavedObjects.SelectedItems
                ' An object "x" with function "f" shows as "x [f]", which the undo handler splits
                ' back apart.
                SavedObjectsAlongWithBindingFcts.Items.Add(O & " [" & BindingFct.Text.Trim & "]")
            Next O
            'Delete all names selected from the SavedObjects listbox.
            DropSelectedItems(SavedObjects)
            ' Next stays hidden until every saved object has been given a binding function.
            Run.Visible = (SavedObjects.Items.Count = 0)
        End If
    End Function


    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        System.Diagnostics.Process.Start(Instructions)
    End Sub
End Class
