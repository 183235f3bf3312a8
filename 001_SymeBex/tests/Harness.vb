Imports System.IO
Imports System.Runtime.InteropServices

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

    ''' <summary>Starts SymeBex.exe with the command line another program passes it; whileRunning is called until it ends.</summary>
    Friend Function RunSymeBex(ByVal argument As String, Optional ByVal whileRunning As Action = Nothing) As Integer
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SymeBex.exe") & """ """ & argument & """")
        start.UseShellExecute = False
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Using p As Process = Process.Start(start)
            Do Until p.WaitForExit(50) OrElse watch.ElapsedMilliseconds > 60000
                If whileRunning IsNot Nothing Then whileRunning()
            Loop
            Assert.True(p.HasExited, "SymeBex did not end")
            Return p.ExitCode
        End Using
    End Function

    ''' <summary>Converts the SAMI text from a command line and returns the Dialogue lines.</summary>
    Friend Function ConvertLines(ByVal smi As String, Optional ByVal show As String = "False", Optional ByVal whileRunning As Action = Nothing) As String()
        Dim folder As String = NewFolder()
        File.WriteAllText(Path.Combine(folder, "in.smi"), smi)
        Assert.Equal(0, RunSymeBex(Path.Combine(folder, "in.smi") & "|" & Path.Combine(folder, "out.ssa") & "|" & show, whileRunning))
        Return File.ReadAllText(Path.Combine(folder, "out.ssa"), System.Text.Encoding.Unicode).Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Declare Function XOpenDisplay Lib "libX11" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11" (ByVal display As IntPtr) As Integer
    Private Declare Function XGrabServer Lib "libX11" (ByVal display As IntPtr) As Integer
    Private Declare Function XDefaultRootWindow Lib "libX11" (ByVal display As IntPtr) As IntPtr
    Private Declare Function XQueryTree Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    Private Declare Function XFetchName Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef name As IntPtr) As Integer
    Private Declare Function XGetWindowAttributes Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal attributes As IntPtr) As Integer
    Private Declare Function XFree Lib "libX11" (ByVal data As IntPtr) As Integer

    ''' <summary>
    ''' Whether the X server shows a top-level window with this title (under xvfb-run no window
    ''' manager reparents it). The server is grabbed so that none goes away meanwhile.
    ''' </summary>
    Friend Function WindowShown(ByVal title As String) As Boolean
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Dim root, parent, children, name As IntPtr
        Dim count As Integer
        Dim shown As Boolean
        Dim attributes As IntPtr = Marshal.AllocHGlobal(256)
        XGrabServer(display)
        XQueryTree(display, XDefaultRootWindow(display), root, parent, children, count)
        For i As Integer = 0 To count - 1
            Dim window As IntPtr = Marshal.ReadIntPtr(children, i * IntPtr.Size)
            If XFetchName(display, window, name) <> 0 Then
                ' Mono stores the title as UTF-8, which is also how it reads an ANSI string. map_state
                ' is at byte 92 of Xlib's XWindowAttributes on 64-bit; 2 is IsViewable.
                If Marshal.PtrToStringAnsi(name) = title AndAlso XGetWindowAttributes(display, window, attributes) <> 0 Then shown = shown OrElse Marshal.ReadInt32(attributes, 92) = 2
                XFree(name)
            End If
        Next
        XFree(children)
        XCloseDisplay(display)
        Marshal.FreeHGlobal(attributes)
        Return shown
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
