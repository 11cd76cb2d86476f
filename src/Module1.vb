''' <summary>
''' Runs a helper program whose behaviour is chosen by positional command-line arguments. main reads
''' the package details, the file paths and an action code, shows the matching dialog, and writes
''' the user's answers to plain-text output files. The form instances and globals declared at module
''' level are shared by those forms. MyShow and MyShowMayBeIgnored keep re-showing a dialog until it
''' is accepted, and Cancel writes CANCELLED to the output file and ends the process. Before the
''' problem description dialog, main checks a changelog page for a newer version and honours a file
''' listing versions the user chose to skip.
''' </summary>
Module Module1
    Public Ask4BindingFcts As Ask4BindingFcts = New Ask4BindingFcts
    Public ErrorMsg As New ErrorMsg
    Public Flag As New flag
    Public GUI As New GUI
    ''' <summary>
    ''' Set only by CheckPackageMoreRecentVersionAvailability, and read by main right after that
    ''' call.
    ''' </summary>
    Public MoreRecentVersionAvailable As Boolean = False
    Public NewVersionAvailable As NewVersionAvailable = New NewVersionAvailable
    Public OutputInfo As OutputInfo = New OutputInfo
    Public SettingPaths As New SettingPaths
    Public ViewRBindingCode As New ViewRBindingCode

    Public Action As ActionStructure
    Public Pkg As PkgStructure
    Public out As OutfileStructure
    Public SavedObject() As String
    Public NullBindingFct As String
    Public Instructions As String
    Public MoreRecentVersion As String
    Public RDataDir As String
    Public RData As String
    Public RunTime As String
    Public SavedBindingRCode As Boolean
    Public BindingRCode As String
    Public WriteBindingRCode As Boolean
    Public outfile As OutfileStructure
    Public TmpDir As String = String.Empty
    ''' <summary>
    ''' CurDir is captured once, when the module is first used, so Cancel can return to the starting
    ''' directory even if a dialog changes it.
    ''' </summary>
    Public CWD As String = CurDir()
    Public BindingRCodeisTmp As Boolean = False
    Structure ActionStructure
        Dim getProblemDescription As Integer
        Dim setPaths As Integer
        Dim promptErrorMsg As Integer
        Dim done As Integer
        Dim suggestRCode As Integer
    End Structure
    Structure OutfileStructure
        Dim VB As String
        Dim RCode As String
        Dim Objects2SaveList As String
        Dim BindingFcts As String
        Dim DoNotAskMeAgain As String
    End Structure
    Structure PkgStructure
        Dim Name As String
        Dim CurrentVersion As String
        Dim Webpage As String
        Dim ChangeLog As String
    End Structure
    ''' <summary>
    ''' These values must be assigned before main compares the action argument against them, because
    ''' the structure fields start at zero.
    ''' </summary>
    Public Sub InitializeActionCodes()

        Action.done = -1
        Action.getProblemDescription = 1
        Action.promptErrorMsg = 3
        Action.setPaths = 4

        Action.suggestRCode = 200
    End Sub
    ''' <summary>
    ''' Every action consumes the same first eight arguments in a fixed order (name, version,
    ''' webpage, changelog, skip-list file, instructions, temp dir, VB output file). The ninth
    ''' argument is the action code, and any further arguments depend on that action, so each index
    ''' read must exist.
    ''' </summary>
    Sub main(ByVal args() As String)
        Dim i, BindingCodeFlag As Integer
        Dim ntmp As String
        Dim argIndex As Integer = -1
        Call InitializeActionCodes()

        argIndex += 1 : Pkg.Name = args(argIndex)
        argIndex += 1 : Pkg.CurrentVersion = args(argIndex)
        argIndex += 1 : Pkg.Webpage = args(argIndex)
        argIndex += 1 : Pkg.ChangeLog = args(argIndex)

        argIndex += 1 : outfile.DoNotAskMeAgain = args(argIndex)

        argIndex += 1 : Instructions = args(argIndex)
        argIndex += 1 : TmpDir = args(argIndex)

        argIndex += 1 : out.VB = args(argIndex)

        argIndex += 1
        ' A code that matches no case falls through the Select and writes no output file.
        Dim xaction = CInt(args(argIndex))
        Select Case xaction
            Case Action.promptErrorMsg
                ' This action only displays a log and ends the process without writing out.VB.
                argIndex += 1 : ErrorMsg.logfile.Text = args(argIndex)
                ErrorMsg.ShowDialog()
                End

            Case Action.setPaths
                argIndex += 1 : SettingPaths.R.Text = args(argIndex)
                Call MyShow(SettingPaths)

                FileOpen(1, out.VB, OpenMode.Output)
                PrintLine(1, SettingPaths.R.Text)
                FileClose(1)

            Case Action.getProblemDescription

                ' The version check runs before the rest of the arguments are read. Any dialog
                ' result other than Ignore ends the session through Cancel.
                Call CheckPackageMoreRecentVersionAvailability(Pkg.Name)
                If MoreRecentVersionAvailable Then
                    NewVersionAvailable.ShowDialog()
                    If NewVersionAvailable.DialogResult <> DialogResult.Ignore Then
                        Call Cancel()
                    End If
                End If

                argIndex += 1 : out.RCode = args(argIndex)
                argIndex += 1 : out.Objects2SaveList = args(argIndex)
                argIndex += 1 : out.BindingFcts = args(argIndex)
                argIndex += 1 : NullBindingFct = args(argIndex)
                argIndex += 1 : GUI.OutputDirectory.Text = args(argIndex)
                argIndex += 1 : ntmp = args(argIndex)
                ' A value of 0 or less keeps the form's own default. Text that is not numeric
                ' makes CInt throw.
                If CInt(ntmp) > 0 Then GUI.NProcessors2Use.Text = ntmp
                argIndex += 1 : ntmp = args(argIndex)
                If CInt(ntmp) > 0 Then GUI.NLoops.Text = ntmp

                Call MyShow(GUI)
                ' Shown only after GUI was accepted, because MyShow returns only on OK. This
                ' dialog may also be skipped with Ignore.
                Call MyShowMayBeIgnored(Ask4BindingFcts)
                If GUI.DialogResult = DialogResult.OK Then

                    ' The caller reads these five lines by position: output directory, processors,
                    ' loops, save-as-default flag, then WriteBindingRCode.
                    FileOpen(1, out.VB, OpenMode.Output)
                    PrintLine(1, GUI.OutputDirectory.Text)
                    PrintLine(1, GUI.NProcessors2Use.Text.Trim)
                    PrintLine(1, GUI.NLoops.Text.Trim)
                    PrintLine(1, GUI.SaveSettingsAsDefault.Checked)
                    PrintLine(1, WriteBindingRCode)
                    FileClose(1)

                    FileOpen(2, out.RCode, OpenMode.Output)
                    Print(2, GUI.RCode.Text)
                    FileClose(2)

                    ' Accepting the binding dialog writes its list items. Ignoring it writes each
                    ' SavedObject entry from index 0 to UBound instead, one per line.
                    If Ask4BindingFcts.DialogResult = DialogResult.OK Then
                        FileOpen(4, out.Objects2SaveList, OpenMode.Output)
                        Dim SavedItems As Object
                        For Each SavedItems In Ask4BindingFcts.SavedObjectsAlongWithBindingFcts.Items
                            PrintLine(4, SavedItems)
                        Next
                        FileClose(4)

                    Else
                        FileOpen(3, out.Objects2SaveList, OpenMode.Output)
                        For i = 0 To UBound(SavedObject)
                            PrintLine(3, SavedObject(i))
                        Next
                        FileClose(3)
                    End If

                End If
            Case Action.suggestRCode
                argIndex += 1 : out.RCode = args(argIndex)
                Call MyShow(ViewRBindingCode)

                FileOpen(1, out.VB, OpenMode.Output)
                ' The first line tells the reader which kind of second line follows: True means a
                ' file path, and False means the inline binding code text.
                PrintLine(1, ViewRBindingCode.BindingRCodeFile.Text.Length > 0)
                If ViewRBindingCode.BindingRCodeFile.Text.Length > 0 Then
                    PrintLine(1, ViewRBindingCode.BindingRCodeFile.Text)
                Else
                    PrintLine(1, ViewRBindingCode.BindingRCode.Text)
                End If
                FileClose(1)

            Case Action.done
                argIndex += 1 : RDataDir = args(argIndex)
                argIndex += 1 : RunTime = args(argIndex)
                ' The flag means 0 = no saved binding code, 1 = saved, and 2 = saved and
                ' temporary. For example, 2 sets both Booleans to True. The two extra arguments
                ' are present only when the flag is above 0.
                argIndex += 1 : BindingCodeFlag = CInt(args(argIndex))
                SavedBindingRCode = BindingCodeFlag > 0
                BindingRCodeisTmp = BindingCodeFlag = 2
                If SavedBindingRCode Then
                    argIndex += 1 : BindingRCode = args(argIndex)
                    argIndex += 1 : RData = args(argIndex)
                End If

                OutputInfo.ShowDialog()

        End Select

    End Sub

    ''' <summary>
    ''' Loops until the form returns OK. Any other result asks for confirmation: OK on the message
    ''' box ends the process through Cancel, and Cancel on it shows the form again. No value is
    ''' returned.
    ''' </summary>
    Private Function MyShow(ByVal u As Form)
        Do
            u.ShowDialog()
            If u.DialogResult <> DialogResult.OK Then
                Dim rep As MsgBoxResult = MsgBox("Are you sure you want to end " & Pkg.Name & " session?", MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel, "Incomplete problem description")
                If rep = MsgBoxResult.Ok Then
                    Call Cancel()
                End If
            End If
        Loop While u.DialogResult <> DialogResult.OK
    End Function

    ''' <summary>
    ''' Like MyShow, but Ignore also leaves the loop, so callers must inspect the form's
    ''' DialogResult to tell accept from skip.
    ''' </summary>
    Private Function MyShowMayBeIgnored(ByVal u As Form)
        Do
            u.ShowDialog()
            If u.DialogResult <> DialogResult.OK And u.DialogResult <> DialogResult.Ignore Then
                Dim rep As MsgBoxResult = MsgBox("Are you sure you want to end " & Pkg.Name & " session?", MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel, "Incomplete problem description")
                If rep = MsgBoxResult.Ok Then Call Cancel()
            End If
        Loop While u.DialogResult <> DialogResult.OK And u.DialogResult <> DialogResult.Ignore
    End Function

    Public Sub Cancel()
        ' Restoring the starting directory first makes a relative out.VB path resolve where the
        ' caller expects it. End then terminates at once, so code after a Cancel call never runs.
        ChDir(CWD)
        FileOpen(1, out.VB, OpenMode.Output)
        PrintLine(1, "CANCELLED")
        FileClose(1)
        End
    End Sub
    ''' <summary>
    ''' The Mod 1 test rejects fractions before CInt can round them. For example, "2.5" gives 0.5,
    ''' so the result is False, while "3" gives True. "0" and negative numbers give False.
    ''' </summary>
    Public Function IsPositiveIntegerStr(ByVal xtxt As String)
        Dim isPositive As Boolean = False
        If IsNumeric(xtxt) Then
            isPositive = ((xtxt Mod 1 = 0) And (CInt(xtxt) > 0))
        End If
        Return isPositive
    End Function

    Public Sub SelectAllItems(ByRef MyList As Windows.Forms.ListBox)
        Dim i As Integer
        For i = 0 To MyList.Items.Count - 1
            MyList.SetSelected(i, True)
        Next
    End Sub

    ''' <summary>
    ''' Indices are copied in ascending order, as the ListBox reports them, then reversed so that
    ''' removal goes from highest to lowest. Removing the lower index first would shift the later
    ''' ones. For example, a selection of {1,3} removes 3 and then 1.
    ''' </summary>
    Public Sub DropSelectedItems(ByRef MyList As Windows.Forms.ListBox)
        Dim k As Integer = -1
        If MyList.SelectedIndices.Count > 0 Then
            Dim SelectedIndices(MyList.SelectedIndices.Count - 1) As Integer
            Dim i As Integer
            For Each i In MyList.SelectedIndices
                k += 1
                SelectedIndices(k) = i
            Next
            Array.Reverse(SelectedIndices)
            For k = 0 To SelectedIndices.Length - 1
                MyList.Items.RemoveAt(SelectedIndices(k))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Shows the message in a modal dialog and returns nothing.
    ''' </summary>
    Public Function MyFlag(ByVal msg As String)
        Flag.lbl.Text = msg
        Flag.ShowDialog()
    End Function

#Region "CheckPackageMoreRecentVersionAvailability"
    ''' <summary>
    ''' Downloads the changelog as ASCII and looks for an HTML comment of the form "Current version:
    ''' x.y". Any download or match failure leaves MostRecentVersion empty, which means no newer
    ''' version. The version test is plain string inequality, so any different version counts. For
    ''' example, "1.2" against a current "1.1" triggers the prompt.
    ''' </summary>
    Private Function CheckPackageMoreRecentVersionAvailability(ByVal pkgname)
        Dim MostRecentVersion As String = String.Empty

        Dim myquery As System.Text.RegularExpressions.Match
        Dim lookfor As String

        Dim client As Net.WebClient = New System.Net.WebClient()
        Dim htmlcode As String = String.Empty

        Try
            htmlcode = System.Text.Encoding.ASCII.GetString(client.DownloadData(Pkg.ChangeLog))

        Catch ex As Exception
            MoreRecentVersionAvailable = False
        End Try

        If htmlcode.Length > 0 Then
            myquery = System.Text.RegularExpressions.Regex.Match(htmlcode, "<!--\s*Current version:\s*([\d\.]+)\s*-->")
            If myquery.Success Then
                MostRecentVersion = myquery.Groups(1).Value
            Else
                MoreRecentVersionAvailable = False
            End If
        Else
            MoreRecentVersionAvailable = False
        End If

        Dim isit As Boolean = Not IsDBNull(MostRecentVersion) AndAlso Not (MostRecentVersion.Length = 0) AndAlso Not (MostRecentVersion = Pkg.CurrentVersion)
        If isit Then
            ' The skip-list file holds one version per line. If the latest version is listed, no
            ' prompt appears. Otherwise the file is deleted, so its older entries stop applying.
            If IO.File.Exists(outfile.DoNotAskMeAgain) Then
                MoreRecentVersionAvailable = True
                FileOpen(1, outfile.DoNotAskMeAgain, OpenMode.Input)
                Do Until EOF(1)
                    lookfor = LineInput(1)
                    If lookfor = MostRecentVersion Then
                        MoreRecentVersionAvailable = False
                        Exit Do
                    End If
                Loop
                FileClose(1)
                If MoreRecentVersionAvailable Then IO.File.Delete(outfile.DoNotAskMeAgain)
            Else
                MoreRecentVersionAvailable = True
            End If

            ' MoreRecentVersion keeps the version number for other code to read.
            If MoreRecentVersionAvailable Then MoreRecentVersion = MostRecentVersion
        End If
    End Function
#End Region

    ''' <summary>
    ''' The greedy pattern ".*\." matches up to the last dot, so the rest of the name is its
    ''' extension. For example, "report.HTM" stays unchanged while "out.txt" becomes "out.txt.html".
    ''' A name with no dot has a zero-length match, so the whole name is compared as the extension.
    ''' </summary>
    Public Function ForcedHtmlExtension(ByVal fname As String, Optional ByVal forcedExtension As String = "html")
        Dim newfname As String
        Dim loweredExtension As String = forcedExtension.ToLower
        Dim fextension As String
        Dim ext As New System.Text.RegularExpressions.Regex(".*\.")
        Dim extmatch As System.Text.RegularExpressions.Match = ext.Match(fname)
        fextension = fname.Substring(extmatch.Length).ToLower

        If loweredExtension = "html" Then
            If (fextension = "html" Or fextension = "htm") Then
                newfname = fname
            Else
                newfname = fname & "." & forcedExtension
            End If
        ElseIf loweredExtension = "odc" Or loweredExtension = "rdata" Then
            If fextension = loweredExtension Then
                newfname = fname
            Else
                newfname = fname & "." & forcedExtension
            End If
        End If

        Return newfname
    End Function
End Module
