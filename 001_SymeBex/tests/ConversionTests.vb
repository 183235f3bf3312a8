Imports System.IO

''' <summary>The command-line conversion and the rules it rests on.</summary>
Public Class ConversionTests
    ''' <summary>
    ''' The argument is one string of three fields joined by "|": the SMI path, the SSA path, and
    ''' "True" or "False" for the log window. The SSA file must already hold a header, because the
    ''' conversion only appends to it.
    ''' </summary>
    <Fact>
    Public Sub CommandLineAppendsDialogueAndEnds()
        Dim folder As String = NewFolder()
        File.WriteAllText(Path.Combine(folder, "in.smi"), "<SAMI><BODY>" & vbCrLf & "<SYNC Start=1000><P Class=KRCC>hello" & vbCrLf & "</BODY></SAMI>")
        ' The header is written as UTF-16 (Encoding.Unicode), and the test reads the result back
        ' in that encoding. The expected text shows the Dialogue line added after a CRLF, with the
        ' header left intact.
        File.WriteAllText(Path.Combine(folder, "out.ssa"), "HEADER", System.Text.Encoding.Unicode)
        Assert.Equal(0, RunSymeBex(Path.Combine(folder, "in.smi") & "|" & Path.Combine(folder, "out.ssa") & "|False"))
        ' The last entry has no following SYNC, so its end is its start plus 100 hours:
        ' 00:00:01.00 becomes 100:00:01.00.
        Assert.Equal("HEADER" & vbCrLf & "Dialogue: Marked=0,00:00:01.00,100:00:01.00,Default,,0000,0000,0000,,hello", File.ReadAllText(Path.Combine(folder, "out.ssa"), System.Text.Encoding.Unicode))
    End Sub

    <Fact>
    Public Sub CommandLineWithLogWindowConvertsAndEnds()
        ' Long enough to ask the X server during the conversion.
        Dim smi As String = String.Join(vbCrLf, Enumerable.Range(1, 2000).Select(Function(i) "<SYNC Start=" & i * 1000 & "><P Class=KRCC>shown"))
        ' Once the window has been seen, OrElse skips further X queries, so a later poll that
        ' misses the window cannot reset the flag.
        Dim shown As Boolean = False
        ' With "True" as the third field, the log window is opened. RunSymeBex calls the lambda
        ' about every 50 ms while the process runs.
        Dim lines As String() = ConvertLines(smi, "True", Sub() shown = shown OrElse WindowShown("SymeBex 변환 로그"))
        Assert.True(shown, "the log window was not on screen while converting")
        Assert.Equal(2000, lines.Length)
        ' Each entry ends where the next SYNC starts, so the first one runs from 1000 ms to 2000
        ' ms.
        Assert.Equal("Dialogue: Marked=0,00:00:01.00,00:00:02.00,Default,,0000,0000,0000,,shown", lines(0))
    End Sub

    <Fact>
    Public Sub TimesAreCutAndPaddedToHundredths()
        ' Milliseconds are truncated to hundredths, not rounded. For example, 12345 gives 12.34
        ' and 65432 gives 01:05.43, while 3723500 splits into 1 h 2 min 3.5 s and gives
        ' 01:02:03.50.
        Dim lines As String() = ConvertLines("<SAMI><BODY>" & vbCrLf &
            "<SYNC Start=5500><P Class=KRCC>a" & vbCrLf &
            "<SYNC Start=12345><P Class=KRCC>b" & vbCrLf &
            "<SYNC Start=30000><P Class=KRCC>c" & vbCrLf &
            "<SYNC Start=65432><P Class=KRCC>d" & vbCrLf &
            "<SYNC Start=600000><P Class=KRCC>e" & vbCrLf &
            "<SYNC Start=3723500><P Class=KRCC>f" & vbCrLf &
            "<SYNC Start=36000000><P Class=KRCC>g" & vbCrLf & "</BODY></SAMI>")
        ' The hour field is not capped at two digits: the last entry ends at 36000000 ms plus 100
        ' hours, which prints as 110:00:00.00.
        Assert.Equal({
            "Dialogue: Marked=0,00:00:05.50,00:00:12.34,Default,,0000,0000,0000,,a",
            "Dialogue: Marked=0,00:00:12.34,00:00:30.00,Default,,0000,0000,0000,,b",
            "Dialogue: Marked=0,00:00:30.00,00:01:05.43,Default,,0000,0000,0000,,c",
            "Dialogue: Marked=0,00:01:05.43,00:10:00.00,Default,,0000,0000,0000,,d",
            "Dialogue: Marked=0,00:10:00.00,01:02:03.50,Default,,0000,0000,0000,,e",
            "Dialogue: Marked=0,01:02:03.50,10:00:00.00,Default,,0000,0000,0000,,f",
            "Dialogue: Marked=0,10:00:00.00,110:00:00.00,Default,,0000,0000,0000,,g"}, lines)
    End Sub

    <Fact>
    Public Sub FontTagsBecomeColourCodes()
        ' The cases cover a named colour, a hex colour, upper-case tags, a colour after other
        ' attributes, and a font tag with no colour.
        Dim lines As String() = ConvertLines(
            "<SYNC Start=1000><P Class=KRCC><font color=red>r</font>" & vbCrLf &
            "<SYNC Start=2000><P Class=KRCC><font color=""#00FF80"">h</font>" & vbCrLf &
            "<SYNC Start=3000><P Class=KRCC><FONT COLOR=Azure>a</FONT><font color=snow>s</font>" & vbCrLf &
            "<SYNC Start=4000><P Class=KRCC><font face=""Arial"" size=3 color=blue>f</font>" & vbCrLf &
            "<SYNC Start=5000><P Class=KRCC><font face=Arial>x</font>")
        ' Colours come out as &H00BBGGRR&, so #00FF80 becomes 0080FF00. A font tag without a
        ' colour produces no opening code, but its closing tag still produces {\c}.
        Assert.Equal({
            "Dialogue: Marked=0,00:00:01.00,00:00:02.00,Default,,0000,0000,0000,,{\c&H000000FF&}r{\c}",
            "Dialogue: Marked=0,00:00:02.00,00:00:03.00,Default,,0000,0000,0000,,{\c&H0080FF00&}h{\c}",
            "Dialogue: Marked=0,00:00:03.00,00:00:04.00,Default,,0000,0000,0000,,{\c&H00FFFFF0&}a{\c}{\c&H00FAFAFF&}s{\c}",
            "Dialogue: Marked=0,00:00:04.00,00:00:05.00,Default,,0000,0000,0000,,{\c&H00FF0000&}f{\c}",
            "Dialogue: Marked=0,00:00:05.00,100:00:05.00,Default,,0000,0000,0000,,x{\c}"}, lines)
    End Sub

    <Fact>
    Public Sub LinesClassesAndSharedTimesJoinEntries()
        ' The cases cover an ENCC class, a <br> on a continuation line, a quoted Start value, a
        ' <P> with no class, &nbsp; and a <b> tag, and two SYNCs sharing one start. HEAD and TITLE
        ' produce nothing.
        Dim lines As String() = ConvertLines("<SAMI><HEAD><TITLE>t</TITLE></HEAD><BODY>" & vbCrLf &
            "<SYNC Start=1000><P Class=ENCC>one" & vbCrLf &
            "<br>two" & vbCrLf &
            "<SYNC Start=""2000""><P>a&nbsp;b <b>bold</b>" & vbCrLf &
            "<SYNC Start=2000><P Class=KRCC>same" & vbCrLf &
            "<SYNC Start=3000><P Class=KRCC>last" & vbCrLf & "</BODY></SAMI>")
        ' Both 2000 ms entries end at 3000, so an end time is the next later start, not the next
        ' entry's start. The <br> becomes \N, &nbsp; becomes a space, and the <b> tags are
        ' dropped.
        Assert.Equal({
            "Dialogue: Marked=0,00:00:01.00,00:00:02.00,Default,,0000,0000,0000,,one\Ntwo",
            "Dialogue: Marked=0,00:00:02.00,00:00:03.00,Default,,0000,0000,0000,,a b bold",
            "Dialogue: Marked=0,00:00:02.00,00:00:03.00,Default,,0000,0000,0000,,same",
            "Dialogue: Marked=0,00:00:03.00,100:00:03.00,Default,,0000,0000,0000,,last"}, lines)
    End Sub
End Class
