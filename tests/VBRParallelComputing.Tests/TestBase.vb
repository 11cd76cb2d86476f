''' <summary>A fresh folder for each test, and the program's arguments pointing into it.</summary>
Public MustInherit Class TestBase
    Implements IDisposable
    Protected ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Protected Function P(ByVal name As String) As String
        Return Path.Combine(Dir, name)
    End Function

    Protected ReadOnly Property OutVB As String
        Get
            Return P("out.VB")
        End Get
    End Property

    ''' <summary>The eight common arguments, the action code, then the action's own.</summary>
    Protected Function Args(ByVal action As Integer, ByVal ParamArray rest() As String) As String()
        Return {"Pkg", "1.0", "http://example.invalid/", New Uri(P("ChangeLog.html")).AbsoluteUri, P("DoNotAskMeAgain"),
                P("manual"), P("tmp"), OutVB, CStr(action)}.Concat(rest).ToArray()
    End Function

    ''' <summary>Action 1 with the processors and loops given ("0" keeps the form's defaults).</summary>
    Protected Function Describing(Optional ByVal processors As String = "0", Optional ByVal loops As String = "0") As String()
        Return Args(1, P("out.RCode"), P("out.Objects2SaveList"), P("out.BindingFcts"), "none", P("results"), processors, loops)
    End Function

    ''' <summary>The problem description filled in with x and y saved, the binding dialog not shown yet.</summary>
    Protected Shared ReadOnly Describe As UiStep =
        Upon("GUI", Sub(f)
                        DirectCast(f, GUI).RCode.Text = "x <- 1" & vbCrLf & "y = x + 1"
                        Click(f, ">>>> Extract Objects List >>>>")
                        Click(f, "Select All")
                        Click(f, ">>>> Add to Saved List >>>>")
                        Click(f, "Next >>")
                    End Sub)

    Protected Shared ReadOnly IgnoreBinding As UiStep =
        Upon("Ask4BindingFcts", Sub(f) Click(f, "Ignore (I'll write the binding code myself)"))

    ''' <summary>Runs the program in a child process driven by the steps: its exit code and output.</summary>
    Protected Function Child(ByVal steps() As String, ByVal programArgs() As String) As Tuple(Of Integer, String)
        Dim all = {New Uri(GetType(Driver).Assembly.CodeBase).LocalPath}.Concat(steps).Concat({"--"}).Concat(programArgs)
        Dim info As New ProcessStartInfo("mono", String.Join(" ", all.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using started As Process = Process.Start(info)
            Dim output As String = started.StandardOutput.ReadToEnd()
            started.WaitForExit()
            Return Tuple.Create(started.ExitCode, output)
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Dir, True)
    End Sub
End Class
