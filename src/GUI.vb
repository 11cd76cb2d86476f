' Windows form that collects R code, the names of R objects to save, an output folder, a processor
' count and a loop count. R code is typed or loaded from a file, and the extract button scans it
' for assigned names that the user can move into the Saved Objects list. Run checks the inputs in
' a fixed order and shows the first problem it finds. On success it copies the saved names into
' the shared SavedObject array and sets DialogResult to OK. Pkg, TmpDir and Instructions are read
' from Module1.
Imports VB_RParallelComputing.Module1

Public Class GUI
   ''' <summary>
   ''' Lets the title be set only on the first Load event this instance receives.
   ''' </summary>
   Public FirstLoad As Boolean = True

   Public Sub New()
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call

   End Sub

#Region "Form (GUI) Event Procedures"
#Region "Modifying text in the RCode text box"
   Private Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear.Click
      RCode.Clear()
   End Sub

   Private Sub GUI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      If FirstLoad Then
         FirstLoad = False
         Me.Text = Pkg.Name & " version " & Pkg.CurrentVersion
      End If
   End Sub

   Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
      Dim lins As String = String.Empty

      OpenFileDialog1.Filter = _
           "R Code file (*.R, *.txt)|*.R;*.txt"   'Filters: pick either .R or .txt file

      'If File to include wasn't selected, leave without doing anything.
      If OpenFileDialog1.ShowDialog() = DialogResult.OK AndAlso OpenFileDialog1.FileName <> String.Empty Then
         ' Reads the file one line at a time and appends CRLF after each line, including the last
         ' one.
         FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input) ' Open file for input.
         Do Until EOF(1) ' Loop until end of file.
            lins = lins & LineInput(1) & vbCrLf
         Loop
         FileClose(1)
         RCode.Text = lins
      End If
   End Sub

#End Region 'RCode box
#Region "Extract Objects List"
   Private Sub ExtractObjectsList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtractObjectsList.Click
      Dim namelst(), t1(), l1, l2 As String
      Dim i, k As Integer
      Dim nobj As Integer = 0
      Dim Flag As Boolean = False

      lov.Items.Clear()
      ' The text gets a CRLF in front and is split before every line feed, dropping a carriage
      ' return before it, so each line is taken whether it ends in CRLF or a bare line feed, and
      ' each piece after the split starts with a line feed. That character later becomes the
      ' leading field t2(0), and the name always sits at t2(1).
      l1 = vbCrLf + RCode.Text
      t1 = System.Text.RegularExpressions.Regex.Split(l1, "\r?(?=\n)")
      ' Sized to the line count plus one; each line adds at most one name, so nobj never runs past
      ' the end.
      ReDim namelst(t1.Length)
      For i = 0 To t1.Length - 1
         ' Drops everything from the first # to the end of the line, so assignments inside
         ' comments are ignored.
         l1 = System.Text.RegularExpressions.Regex.Replace(t1(i), "#.*", "")
         ' Pads the operator with spaces so the split below separates the name from it; lines with
         ' neither operator are skipped.
         If System.Text.RegularExpressions.Regex.IsMatch(l1, "<-") Then
            l1 = System.Text.RegularExpressions.Regex.Replace(l1, "<-", " = ")
         ElseIf System.Text.RegularExpressions.Regex.IsMatch(l1, "=") Then
            l1 = System.Text.RegularExpressions.Regex.Replace(l1, "=", " = ")
         Else : l1 = String.Empty
         End If
         If Not l1.Length = 0 Then
            ' Example: "x[1] <- 5 # set" becomes " x[1] = 5 " here, which splits into "", "x[1]",
            ' "=", "5", "".
            l2 = System.Text.RegularExpressions.Regex.Replace(l1, "\s+", " ")
            Dim t2 As String() = l2.Split(Nothing)
            If Not t2.Length < 2 Then
               ' Only lines whose second field is the operator give a name, so "x = 1" counts but
               ' "a b = 1" does not.
               If t2(2) = "=" Then
                  l2 = t2(1)
                  ' Cuts any index, turning "x[1]" into "x" so element assignments name the whole
                  ' object.
                  l2 = System.Text.RegularExpressions.Regex.Replace(l2, "\[.*", "")
                  Flag = False
                  ' Linear duplicate check; the first occurrence keeps its place in lov.
                  For k = 0 To nobj - 1
                     If l2 = namelst(k) Then
                        Flag = True
                        Exit For
                     End If
                  Next
                  If Not Flag Then
                     namelst(nobj) = l2
                     nobj += 1
                     lov.Items.Add(l2)
                  End If
               End If
            End If
         End If
      Next
      ' Re-enabled by RCode_TextChanged, so the list is rebuilt only after the code changes.
      ExtractObjectsList.Enabled = False
   End Sub

   Private Sub Add2SavedList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add2SavedList.Click
      Dim u, v As Object
      Dim Flag As Boolean
      ' Adds each selected name unless SavedObjects already holds it, so repeated clicks don't
      ' duplicate entries.
      For Each u In lov.SelectedItems()
         Flag = False
         For Each v In SavedObjects.Items()
            If u = v Then
               Flag = True
               Exit For
            End If
         Next
         If Not Flag Then SavedObjects.Items.Add(u)
      Next
   End Sub

   Private Sub RCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RCode.TextChanged
      ExtractObjectsList.Enabled = True
   End Sub
   Private Sub DropSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropSelected.Click
      DropSelectedItems(SavedObjects)
   End Sub
#End Region 'Extract Objects List
#Region "Settings Group Box"
   Private Sub Browse2OutputDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse2OutputDirectory.Click
      Dim fDlg As New FolderBrowserDialog
      Dim rslt As DialogResult

      fDlg.Description = "Select the Folder where R Data will be saved"
      fDlg.RootFolder = Environment.SpecialFolder.MyComputer
      rslt = fDlg.ShowDialog()
      If rslt = DialogResult.OK Then OutputDirectory.Text = fDlg.SelectedPath
   End Sub
#End Region
#Region "Run Button"
   Private Sub SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAll.Click
      SelectAllItems(lov)
   End Sub
   Private Sub Run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Run.Click
      Dim msg As String = String.Empty
      Dim IsOk As Boolean = True
      ' ----------Check validity of a variety of input fields
      If RCode.Text.Length = 0 Then
         IsOk = False
         msg = "R Code text box was left empty." & vbCrLf & _
               "No R Code to submit!"
      End If
      If IsOk Then
         If SavedObjects.Items.Count = 0 Then
            IsOk = False
            msg = "No R object was added to the Saved Objects list"
         End If
      End If
      If IsOk Then
         If OutputDirectory.Text.Length = 0 Then
            IsOk = False
            msg = "Please choose a directory where to save R objects."
         End If
      End If
      If IsOk Then
         If NProcessors2Use.Text.Length = 0 Then
            IsOk = False
            msg = "Please enter (or pick from the list) the number of processors to use."
         ElseIf Not IsPositiveIntegerStr(NProcessors2Use.Text) Then
            IsOk = False
            msg = "Number of processors must be a positive integer."
         End If
      End If
      If IsOk Then
         ' NLoops has no separate empty check; the positive-integer test covers that case.
         If Not IsPositiveIntegerStr(NLoops.Text) Then
            IsOk = False
            msg = "Number of loops must be a positive integer."
         End If
      End If

      If Not IsOk Then
         MsgBox(msg, MsgBoxStyle.Exclamation, "Error")
      Else
         'Save the list of saved objects to SavedObject()
         Dim i As Integer
         ' The list has at least one item here because of the earlier check, so the upper bound is
         ' never below zero.
         ReDim SavedObject(SavedObjects.Items.Count - 1)
         For i = 0 To SavedObjects.Items.Count - 1
            SavedObject(i) = SavedObjects.Items(i)
         Next
         ' When the form is shown with ShowDialog, setting DialogResult closes it and returns OK
         ' to the caller.
         DialogResult = DialogResult.OK
      End If
   End Sub
#End Region
#Region "Help, Menus"
   Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
      ' Process.Start opens the Instructions target with whatever program the shell associates
      ' with it.
      System.Diagnostics.Process.Start(Instructions)
   End Sub
   Private Sub ViewTempDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewTempDir.Click
      ' An empty TmpDir is treated as not yet set.
      If TmpDir.Length > 0 Then
         MsgBox("Temporary files for " & Pkg.Name & " are saved to directory" & vbCrLf & TmpDir, _
                MsgBoxStyle.OKOnly, Pkg.Name & " temporary files")
      Else
         MsgBox("Directory location for temporary files storage is not set yet.", _
                MsgBoxStyle.OKOnly, _
                Pkg.Name & " temporary files")
      End If
   End Sub
#End Region
#End Region
End Class
