Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's modal dialogs: the body runs on a thread of its own, with fresh forms, and
''' a timer there hands each form that comes up, found by its Name or its title, to the next step.
''' Started as an exe, it drives the program in a child process, for the paths that end it.
''' </summary>
Public Module Driver
    Public Class UiStep
        Public Key As String
        Public Act As Action(Of Form)
    End Class

    Public Function Upon(ByVal key As String, ByVal act As Action(Of Form)) As UiStep
        Return New UiStep With {.Key = key, .Act = act}
    End Function

    Public Sub Run(ByVal body As Action, ByVal ParamArray steps() As UiStep)
        Dim failure As Exception = Nothing
        Dim done As Integer = 0
        Dim t As New Thread(
            Sub()
                Module1.Ask4BindingFcts = New Ask4BindingFcts : Module1.ErrorMsg = New ErrorMsg
                Module1.Flag = New flag : Module1.GUI = New GUI : Module1.OutputInfo = New OutputInfo
                Module1.NewVersionAvailable = New NewVersionAvailable
                Module1.SettingPaths = New SettingPaths : Module1.ViewRBindingCode = New ViewRBindingCode
                Module1.MoreRecentVersionAvailable = False
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick,
                    Sub()
                        If done >= steps.Length Then Return
                        Dim s As UiStep = steps(done)
                        ' Only the form on top counts: the one a user would see and act on.
                        Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible)
                        If f IsNot Nothing AndAlso (f.Name = s.Key OrElse f.Text = s.Key) Then
                            done += 1
                            f.BeginInvoke(New MethodInvoker(
                                Sub()
                                    Try
                                        s.Act(f)
                                    Catch ex As Exception
                                        failure = ex
                                    End Try
                                End Sub))
                        End If
                    End Sub
                timer.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                End Try
                timer.Stop()
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Dim waited As Integer = 0
        Do Until t.Join(100) OrElse failure IsNot Nothing OrElse waited > 300
            waited += 1
        Loop
        If failure IsNot Nothing Then Throw New Exception("UI step failed", failure)
        Assert.False(t.IsAlive, "timed out before step " & done)
        Assert.Equal(steps.Length, done)
    End Sub

    ''' <summary>Clicks the button of the form that bears this text.</summary>
    Public Sub Click(ByVal f As Control, ByVal text As String)
        Controls(f).OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>Types a file name into Mono's file dialog and confirms it.</summary>
    Public Sub ChooseFile(ByVal f As Form, ByVal name As String)
        Controls(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = name
        Click(f, If(f.Text = "Open", "Open", "Save"))
    End Sub

    Public Function Controls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function

    ''' <summary>The text of a message box: Mono draws it rather than putting it in a control.</summary>
    Public Function Message(ByVal f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>
    ''' Child process: arguments up to "--" are steps "key|button", where the button "x" closes the
    ''' form as its close box does; the rest are the program's own. Each form's texts are printed.
    ''' Exit code 3 means the program returned instead of ending.
    ''' </summary>
    Public Function Main(ByVal args() As String) As Integer
        Dim n As Integer = Array.IndexOf(args, "--")
        Dim steps = args.Take(n).Select(Function(a) a.Split("|"c)).Select(
            Function(p) Upon(p(0), Sub(f)
                                      For Each c In Controls(f)
                                          Console.WriteLine(c.Text)
                                      Next
                                      If p(1) = "x" Then f.Close() Else Click(f, p(1))
                                  End Sub))
        Run(Sub() Module1.main(args.Skip(n + 1).ToArray()), steps.ToArray())
        Return 3
    End Function
End Module
