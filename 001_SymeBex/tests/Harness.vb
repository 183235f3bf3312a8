Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the built SymeBex.exe under Mono as its callers do, and answers the dialogs that the
''' settings window opens.
''' </summary>
Friend Module Harness
    Friend Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "symebex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Starts SymeBex.exe with the command line another program passes it.</summary>
    Friend Function RunSymeBex(ByVal argument As String) As Integer
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SymeBex.exe") & """ """ & argument & """")
        start.UseShellExecute = False
        Using p As Process = Process.Start(start)
            Assert.True(p.WaitForExit(60000), "SymeBex did not end")
            Return p.ExitCode
        End Using
    End Function

    ''' <summary>Converts the SAMI text from a command line and returns the Dialogue lines.</summary>
    Friend Function ConvertLines(ByVal smi As String, Optional ByVal show As String = "False") As String()
        Dim folder As String = NewFolder()
        File.WriteAllText(Path.Combine(folder, "in.smi"), smi)
        Assert.Equal(0, RunSymeBex(Path.Combine(folder, "in.smi") & "|" & Path.Combine(folder, "out.ssa") & "|" & show))
        Return File.ReadAllText(Path.Combine(folder, "out.ssa"), System.Text.Encoding.Unicode).Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Runs the action while a timer hands the next other window that opens to answer.</summary>
    Friend Sub AnswerNextWindow(ByVal answer As Action(Of Form), ByVal action As Action)
        Dim t As New Timer() With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each o As Form In Application.OpenForms
                                   If Not TypeOf o Is SymeBex.MainForm AndAlso o.Visible Then
                                       t.Stop()
                                       answer(o)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        t.Dispose()
    End Sub

    ''' <summary>The form, shown so that its Load runs as it does for a user.</summary>
    Friend Function ShownMainForm() As SymeBex.MainForm
        Dim f As New SymeBex.MainForm()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Presses 변환 시작 with the given paths and returns the style line written.</summary>
    Friend Function StyleLine(ByVal f As SymeBex.MainForm) As String
        Dim folder As String = NewFolder()
        f.SMI경로.Text = Path.Combine(folder, "in.smi")
        f.SSA경로.Text = Path.Combine(folder, "out.ssa")
        f.시작버튼.PerformClick()
        Return File.ReadAllLines(f.SSA경로.Text, System.Text.Encoding.Unicode).Single(Function(l) l.StartsWith("Style: "))
    End Function
End Module
