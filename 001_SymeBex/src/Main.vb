''' <summary>
''' Converts an SMI subtitle file into SSA Dialogue lines and writes them to an output file.
''' Main_Load reads the input path, output path and a show-or-hide flag from a "|"-separated command
''' line, or else opens MainForm and goes on only if both paths are non-empty afterwards, then calls
''' Button1_Click directly. Button1_Click reads the input line by line and rewrites sync, paragraph,
''' font and line-break tags into SSA fields and colour codes. It turns millisecond start times into
''' HH:MM:SS.cc text and gives each cue the next distinct start time as its end time. Form controls
''' hold the current and previous times and colour values from one line to the next, and Red, Green
''' and Blue split a packed colour number for the SSA colour string.
''' </summary>
Public Class Main
    Public InPutS As String = ""    '입력문자
    Public OutputS As String = ""   '출력문자
    ''' <summary>
    ''' Collects finished Dialogue lines across the whole run so the output file is written only
    ''' once, after the last input line.
    ''' </summary>
    Private 변환메모리 As String = ""   '변환된 전체 내용을 기억하는 변수. 파일 저장시 한번에 세이브.
    ''' <summary>
    ''' Declared as String, so the Boolean initializer is stored as the text "True". Every check on
    ''' it is a case-sensitive string comparison, so the command-line flag must be exactly True to
    ''' show the window.
    ''' </summary>
    Private 보이기 As String = True
    ''' <summary>
    ''' True only in the interactive path. It decides whether the error and completion message boxes
    ''' appear, so command-line runs finish without any prompt.
    ''' </summary>
    Private 완료메세지보여질여부 As Boolean = False
    ''' <summary>
    ''' End stops the whole process at once, so any close ends the application, including the
    ''' Me.Close at the end of a conversion.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    ''' <summary>
    ''' Expects a command line of the form input|output|flag, for example in.smi|out.ssa|True, and
    ''' splits it once for each field. With no arguments the MainForm dialog is used instead.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any runtime error in this handler is skipped and execution continues at the next
        ' statement. A command line with fewer than three fields therefore leaves the missing
        ' values as they were instead of stopping.
        On Error Resume Next
        If (Command() <> "") Then
            InPutS = Split(Command(), "|")(0)     '입력 파일
            OutputS = Split(Command(), "|")(1)     '출력 파일
            보이기 = Split(Command(), "|")(2)           '폼을 보일것인지 숨길것인지 정한다.
            If 보이기 = "True" Then
                '폼보이기
                ' Mono raises Load from inside the first show, before it maps the window, and maps
                ' it only when Load returns. The conversion below ends the process inside Load,
                ' and Visible = True alone changes nothing, as the form already counts as visible.
                ' Hiding it first makes the show that follows map the window.
                Me.Visible = False
                Me.Visible = True
            Else
                Me.Text = "SymeBexCVTDorrivikEncoder12345"
            End If
            ' Runs the conversion at once with no sender or event data; the handler uses neither.
            ' The conversion ends the process, so Load does not return normally.
            Button1_Click(Nothing, Nothing)
        Else
            ' Blocks until the dialog closes. Only then are the two paths checked, so an empty
            ' path at that point ends the program without converting.
            MainForm.ShowDialog()

            If (InPutS <> "") And (OutputS <> "") Then
                ' The interactive path shows the window in the taskbar and turns on the message
                ' boxes before it starts the same conversion.
                Me.ShowInTaskbar = True
                완료메세지보여질여부 = True
                Button1_Click(Nothing, Nothing)
            Else
                End
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the whole SMI-to-SSA conversion in one pass and ends the process when done. The
    ''' per-line order is: normalise the paragraph class, read and format the sync time, convert
    ''' font tags, map the remaining known tags to SSA fields, strip every other tag, insert the
    ''' formatted time with a marker, then hold the line until the next distinct start time provides
    ''' its end time.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click 'SMI -> SSA변환로직

        ' Errors anywhere in the conversion are skipped, so a malformed line yields partial text
        ' instead of stopping the run.
        On Error Resume Next
        ' In visible mode the window is shown for the length of the conversion.
        If 보이기 = "True" Then
            Me.Visible = True
            Me.ShowInTaskbar = True
        End If
        ' Holds the lines of the current cue, from its Dialogue line through any text lines that
        ' follow, until the next different start time is known. ReadLine drops line ends, so those
        ' text lines are joined onto the Dialogue line directly.
        Dim 기억변수 As String = ""
        Dim str As Object
        Dim MyStream As System.IO.StreamReader
        Dim line As String
        ' Keeps the font tag exactly as found in the line, so the converted form can replace it
        ' later even though the working copy is changed step by step.
        Dim 원래태그 As String = ""
        Dim 컬러값 As String
        Dim 클래스이름 As Object

        ' Encoding.Default reads the input in the system's default ANSI code page. Under On Error
        ' Resume Next a failed open leaves MyStream as Nothing instead of throwing.
        MyStream = New System.IO.StreamReader(InPutS, System.Text.Encoding.Default)
        ' An input that cannot be opened ends the program without writing the output.
        If MyStream Is Nothing Then
            ' Err.Description still holds the text of the failed open here.
            If 완료메세지보여질여부 = True Then MsgBox(Err.Description)
            End
        End If
        line = MyStream.ReadLine()
        Do Until line Is Nothing
            ' The search ignores case. The tag is then lowercased in the line, because the later
            ' InStr calls that compare case-sensitively look for the lowercase form.
            If (InStr(1, line, "<p class=", vbTextCompare) <> 0) Then
                line = Replace(line, "<p class=", LCase("<p class="), 1, -1, vbTextCompare)
                ' Offset 9 is the length of "<p class=", so str starts at the class value. The
                ' class name runs up to the first ">".
                str = Mid(line, InStr(1, line, "<p class=") + 9)
                클래스이름 = LCase(Strings.Left(str, InStr(1, str, ">", vbTextCompare) - 1))
                ' Every class other than krcc is rewritten to krcc so that one later replacement
                ' can turn the paragraph tag into SSA fields. A quoted class such as "KRCC" (with
                ' its quotes) also counts as different, and the case-insensitive Replace turns <P
                ' Class="KRCC"> into <p class=krcc>.
                If 클래스이름 <> "krcc" Then
                    line = Replace(line, "<p class=" & 클래스이름, "<p class=krcc", 1, -1, vbTextCompare)
                End If
            End If

            ' A sync line is first cut so that it starts at its first "<", which drops any text
            ' before the tag.
            If (InStr(1, line, "<sync start=", vbTextCompare) <> 0) Then
                line = Mid(line, InStr(line, "<"))
                line = Replace(line, "<sync start=", LCase("<sync start="), 1, -1, vbTextCompare)
                ' Offset 12 is the length of "<sync start=". The value runs up to the next ">",
                ' and its quotes are removed so that only digits remain.
                str = Mid(line, InStr(1, line, "<sync start=") + 12)
                남은초SMI.Text = Strings.Left(str, InStr(1, str, ">", vbTextCompare) - 1)
                남은초SMI.Text = Replace(남은초SMI.Text, """", "")
                line = Replace(line, """" & 남은초SMI.Text, 남은초SMI.Text, 1, -1, vbTextCompare)
                line = Replace(line, 남은초SMI.Text & """", 남은초SMI.Text, 1, -1, vbTextCompare)
                line = Replace(line, 남은초SMI.Text & ">", 남은초SMI.Text, 1, -1, vbTextCompare)

                ' Keeps the raw millisecond text. It locates the start time in the line at 615,
                ' and an empty value marks that no sync has been seen yet.
                SMI시간변수.Text = 남은초SMI.Text

                남은초SMI.Text = 남은초SMI.Text / 1000
                Dim 분초 As String = ""
                Dim 시 As String = ""
                Dim 결과SMI As String = ""
                If 남은초SMI.Text < 60 Then
                    If 남은초SMI.Text < 10 Then
                        결과SMI = "00:00:0" & 남은초SMI.Text
                    Else
                        결과SMI = "00:00:" & 남은초SMI.Text
                    End If
                End If
                ' From 59 seconds on, whole minutes come from the integer part of seconds/60. For
                ' 125.5 s, 분초 is 2.0916..., the minute is 2 and the remainder 125.5 - 120 = 5.5
                ' gives 00:02:05.500. Between 59 and 60 both branches run and this one wins.
                If 남은초SMI.Text > 59 Then
                    분초 = 남은초SMI.Text / 60
                    ' The remainder in seconds decides whether a "0" is needed to keep the seconds
                    ' field two digits wide.
                    If 남은초SMI.Text - "60" * Split(분초, ".")(0) < 10 Then
                        If Split(분초, ".")(0) < 10 Then
                            결과SMI = "00:0" & Split(분초, ".")(0) & ":0" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                        Else
                            결과SMI = "00:" & Split(분초, ".")(0) & ":0" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                        End If
                    Else
                        If Split(분초, ".")(0) < 10 Then
                            결과SMI = "00:0" & Split(분초, ".")(0) & ":" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                        Else
                            결과SMI = "00:" & Split(분초, ".")(0) & ":" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                        End If
                    End If
                End If

                ' From 60 minutes on, hours come from the integer part of minutes/60, and the
                ' minutes within the hour are Int(분초 - 60*hours). For 3725 s, the minute count is
                ' 62 and the hour is 1. The minutes within the hour are Int(62.083 - 60) = 2 and
                ' the seconds are 3725 - 3720 = 5, giving 01:02:05.000.
                If Split(분초, ".")(0) > 59 Then
                    시 = Split(분초, ".")(0) / 60
                    ' Only hours below 10 get a leading zero. Ten or more are written as they are,
                    ' so the field can grow past two digits.
                    If Split(시, ".")(0) < 10 Then
                        ' Minutes within the hour below 10 get a leading zero, as the seconds do
                        ' at the next test.
                        If 분초 - "60" * Split(시, ".")(0) < 10 Then
                            If 남은초SMI.Text - "60" * Split(분초, ".")(0) < 10 Then
                                결과SMI = "0" & Split(시, ".")(0) & ":0" & Int(분초 - "60" * Split(시, ".")(0)) & ":0" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                            Else
                                결과SMI = "0" & Split(시, ".")(0) & ":0" & Int(분초 - "60" * Split(시, ".")(0)) & ":" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                            End If
                        Else
                            If 남은초SMI.Text - "60" * Split(분초, ".")(0) < 10 Then
                                결과SMI = "0" & Split(시, ".")(0) & ":" & Int(분초 - "60" * Split(시, ".")(0)) & ":0" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                            Else
                                결과SMI = "0" & Split(시, ".")(0) & ":" & Int(분초 - "60" * Split(시, ".")(0)) & ":" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                            End If
                        End If
                    Else
                        If 분초 - "60" * Split(시, ".")(0) < 10 Then
                            If 남은초SMI.Text - "60" * Split(분초, ".")(0) < 10 Then
                                결과SMI = Split(시, ".")(0) & ":0" & Int(분초 - "60" * Split(시, ".")(0)) & ":0" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                            Else
                                결과SMI = Split(시, ".")(0) & ":0" & Int(분초 - "60" * Split(시, ".")(0)) & ":" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                            End If
                        Else
                            If 남은초SMI.Text - "60" * Split(분초, ".")(0) < 10 Then
                                결과SMI = Split(시, ".")(0) & ":" & Int(분초 - "60" * Split(시, ".")(0)) & ":0" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                            Else
                                결과SMI = Split(시, ".")(0) & ":" & Int(분초 - "60" * Split(시, ".")(0)) & ":" & Format(남은초SMI.Text - "60" * Split(분초, ".")(0), "0.000")
                            End If
                        End If
                    End If
                End If
                ' Cuts the text to the 11 characters of HH:MM:SS.cc, so 00:02:05.500 becomes
                ' 00:02:05.50.
                SMI경과시간표시.Text = Strings.Left(결과SMI, 11)
                ' Whole seconds have no fraction, so 00:00:05 gets .00. A one-digit fraction such
                ' as 00:00:05.2 gets a trailing 0, so each time ends with two decimals.
                If Len(SMI경과시간표시.Text) = 8 Then
                    SMI경과시간표시.Text = SMI경과시간표시.Text & ".00"
                ElseIf Len(SMI경과시간표시.Text) = 10 Then
                    SMI경과시간표시.Text = SMI경과시간표시.Text & "0"
                End If

            End If

            ' Each pass converts the first font tag left in the line, then writes the result back
            ' at 582 so the next pass finds the following tag.
            Do While (InStr(1, line, "<font ", vbTextCompare) <> 0)
                Dim 시작자리, 끝자리 As Long
                Dim 문자열 As String
                시작자리 = ""
                끝자리 = ""
                문자열 = ""
                끝자리 = 1
                If (InStr(1, line, "<font ", vbTextCompare) <> 0) Then
                    시작자리 = InStr(1, line, "<font ", vbTextCompare)
                    ' The ">" position plus 2 makes the Mid length cover the tag from "<" through
                    ' ">". For "<font color=red>" at position 1, ">" is at 16, so 끝자리 is 18 and
                    ' the length is 18 - 1 - 1 = 16.
                    If (InStr(시작자리, line, ">", vbTextCompare) <> 0) Then
                        끝자리 = InStr(시작자리, line, ">", vbTextCompare) + 2
                        문자열 = Mid(line, 시작자리, 끝자리 - 시작자리 - 1)
                    End If
                Else
                    끝자리 = 끝자리 + 1
                End If
                ' A font tag with no closing ">" leaves the text empty. The loop stops and that
                ' tag stays in the line, since the later tag stripper also stops at it.
                If 문자열 = "" Then
                    Exit Do
                End If
                원래태그 = 문자열
                ' Works on a copy of one tag. Each branch removes the attribute at the start of
                ' the tag, so the next pass sees the following attribute there, until no "<font "
                ' remains in the copy.
                Do While (InStr(1, 문자열, "<font ", vbTextCompare) <> 0)
                    Dim 변환전값, 변환후값 As Object
                    Dim 비교값 As Object
                    ' The tag is checked for face, size or color as its first attribute, in that
                    ' order within one pass. A face= that follows another attribute is not checked
                    ' again, since the branch that handled the first attribute has already cut the
                    ' tag at it.
                    If LCase(Strings.Left(문자열, 11)) = "<font face=" Then
                        문자열 = Replace(문자열, "<font face=", LCase("<font face="), 1, -1, vbTextCompare)
                        변환전값 = Mid(문자열, InStr(1, 문자열, "<font face=") + 11)
                        변환후값 = LCase(Strings.Left(변환전값, InStr(변환전값, ">", vbTextCompare) - 1))
                        ' The value ends where the next attribute starts. The value is also
                        ' lowercased here, which still matches the tag because the Replace below
                        ' ignores case.
                        If InStr(1, 변환후값, "size=", vbTextCompare) <> 0 Then
                            변환후값 = Strings.Left(변환후값, InStr(1, 변환후값, "size=", vbTextCompare) - 1)
                        End If
                        If InStr(1, 변환후값, "color=", vbTextCompare) <> 0 Then
                            변환후값 = Strings.Left(변환후값, InStr(1, 변환후값, "color=", vbTextCompare) - 1)
                        End If
                        ' Spaces are trimmed from the ends only, so a face such as "Arial Black"
                        ' still matches the tag.
                        Do While Strings.Left(변환후값, 1) = " "
                            변환후값 = Mid(변환후값, 2)
                            ' DoEvents lets the form handle pending messages during these loops,
                            ' so the window stays responsive on long files.
                            Application.DoEvents()
                        Loop
                        Do While Strings.Right(변환후값, 1) = " "
                            변환후값 = Strings.Left(변환후값, Len(변환후값) - 1)
                            Application.DoEvents()
                        Loop
                        ' When another attribute follows, only "face=value" is cut and "<font" is
                        ' kept, so <font face=Arial color=red> becomes <font color=red>. Otherwise
                        ' the whole tag is removed, which empties the copy and ends this loop.
                        If InStr(1, 문자열, "size=", vbTextCompare) <> 0 Then
                            문자열 = Replace(문자열, "<font face=" & 변환후값, "<font", 1, -1, vbTextCompare)
                        ElseIf InStr(1, 문자열, "color=", vbTextCompare) <> 0 Then
                            문자열 = Replace(문자열, "<font face=" & 변환후값, "<font", 1, -1, vbTextCompare)
                        Else
                            문자열 = Replace(문자열, "<font face=" & 변환후값 & ">", "", 1, -1, vbTextCompare)
                        End If

                    End If
                    ' Handles size the same way as face, except for how spaces are removed.
                    If LCase(Strings.Left(문자열, 11)) = "<font size=" Then
                        문자열 = Replace(문자열, "<font size=", LCase("<font size="), 1, -1, vbTextCompare)
                        변환전값 = Mid(문자열, InStr(1, 문자열, "<font size=") + 11)
                        변환후값 = LCase(Strings.Left(변환전값, InStr(변환전값, ">", vbTextCompare) - 1))
                        If InStr(1, 변환후값, "face=", vbTextCompare) <> 0 Then
                            변환후값 = Strings.Left(변환후값, InStr(1, 변환후값, "face=", vbTextCompare) - 1)
                        End If
                        If InStr(1, 변환후값, "color=", vbTextCompare) <> 0 Then
                            변환후값 = Strings.Left(변환후값, InStr(1, 변환후값, "color=", vbTextCompare) - 1)
                        End If
                        ' Each pass replaces every space in the value, not only the one at the
                        ' end, so the loop leaves the size value with no spaces at all.
                        Do While Strings.Left(변환후값, 1) = " "
                            변환후값 = Replace(변환후값, Strings.Left(변환후값, 1), "", 1, -1, vbBinaryCompare)
                            Application.DoEvents()
                        Loop
                        Do While Strings.Right(변환후값, 1) = " "
                            변환후값 = Replace(변환후값, Strings.Right(변환후값, 1), "", 1, -1, vbBinaryCompare)
                            Application.DoEvents()
                        Loop
                        ' As for face: the tag keeps "<font" if another attribute follows, and a
                        ' tag with size alone is dropped completely.
                        If InStr(1, 문자열, "face=", vbTextCompare) <> 0 Then
                            문자열 = Replace(문자열, "<font size=" & 변환후값, "<font", 1, -1, vbTextCompare)
                        ElseIf InStr(1, 문자열, "color=", vbTextCompare) <> 0 Then
                            문자열 = Replace(문자열, "<font size=" & 변환후값, "<font", 1, -1, vbTextCompare)
                        Else
                            문자열 = Replace(문자열, "<font size=" & 변환후값 & ">", "", 1, -1, vbTextCompare)
                        End If
                    End If
                    ' A leading color attribute turns the whole tag into an SSA colour override.
                    ' The color value is cut at any face or size attribute that follows.
                    If LCase(Strings.Left(문자열, 12)) = "<font color=" Then
                        문자열 = Replace(문자열, "<font color=", LCase("<font color="), 1, -1, vbTextCompare)
                        변환전값 = Mid(문자열, InStr(1, 문자열, "<font color=") + 12)
                        비교값 = LCase(Strings.Left(변환전값, InStr(변환전값, ">", vbTextCompare) - 1))
                        If InStr(1, 비교값, "face=", vbTextCompare) <> 0 Then
                            비교값 = Strings.Left(비교값, InStr(1, 비교값, "face=", vbTextCompare) - 1)
                        End If
                        If InStr(1, 비교값, "size=", vbTextCompare) <> 0 Then
                            비교값 = Strings.Left(비교값, InStr(1, 비교값, "size=", vbTextCompare) - 1)
                        End If
                        ' All spaces are removed from the colour value before it is used.
                        Do While InStr(비교값, " ", vbBinaryCompare) <> 0
                            비교값 = Replace(비교값, " ", "", 1, -1, vbBinaryCompare)
                            Application.DoEvents()
                        Loop
                        문자열 = "<font color=" & 비교값 & ">"
                        smi컬러표시.Text = 비교값
                        If 비교값 = "" Then
                            문자열 = ""
                        End If
                        ' Lowercasing and removing quotes and "#" leaves either a colour name or
                        ' six hex digits, so "#FF8000" becomes ff8000.
                        smi컬러표시.Text = LCase(smi컬러표시.Text)
                        smi컬러표시.Text = Replace(smi컬러표시.Text, """", "")
                        smi컬러표시.Text = Replace(smi컬러표시.Text, "#", "")

                        ' Known colour names are mapped to their six-digit hex values. Anything
                        ' that matches no name is kept as it is and read as hex below.
                        If smi컬러표시.Text = "red" Then
                            smi컬러표시.Text = "ff0000"

                        Else
                            'HTML 컬러 변환
                            If smi컬러표시.Text = "crimson" Then
                                smi컬러표시.Text = "dc143c"
                            ElseIf smi컬러표시.Text = "firebrick" Then
                                smi컬러표시.Text = "b22222"
                            ElseIf smi컬러표시.Text = "maroon" Then
                                smi컬러표시.Text = "800000"
                            ElseIf smi컬러표시.Text = "darkred" Then
                                smi컬러표시.Text = "8b0000"
                            ElseIf smi컬러표시.Text = "brown" Then
                                smi컬러표시.Text = "a52a2a"
                            ElseIf smi컬러표시.Text = "sienna" Then
                                smi컬러표시.Text = "a0522d"
                            ElseIf smi컬러표시.Text = "saddlebrown" Then
                                smi컬러표시.Text = "8b4513"
                            ElseIf smi컬러표시.Text = "indianred" Then
                                smi컬러표시.Text = "cd5c5c"
                            ElseIf smi컬러표시.Text = "rosybrown" Then
                                smi컬러표시.Text = "bc8f8f"
                            ElseIf smi컬러표시.Text = "lightcoral" Then
                                smi컬러표시.Text = "f08080"
                            ElseIf smi컬러표시.Text = "salmon" Then
                                smi컬러표시.Text = "fa8072"
                            ElseIf smi컬러표시.Text = "darksalmon" Then
                                smi컬러표시.Text = "e9967a"
                            ElseIf smi컬러표시.Text = "coral" Then
                                smi컬러표시.Text = "ff7f50"
                            ElseIf smi컬러표시.Text = "tomato" Then
                                smi컬러표시.Text = "ff6347"
                            ElseIf smi컬러표시.Text = "sandybrown" Then
                                smi컬러표시.Text = "f4a460"
                            ElseIf smi컬러표시.Text = "lightsalmon" Then
                                smi컬러표시.Text = "ffa07a"
                            ElseIf smi컬러표시.Text = "peru" Then
                                smi컬러표시.Text = "cd853f"
                            ElseIf smi컬러표시.Text = "chocolate" Then
                                smi컬러표시.Text = "d2691e"
                            ElseIf smi컬러표시.Text = "orangered" Then
                                smi컬러표시.Text = "ff4500"
                            ElseIf smi컬러표시.Text = "orange" Then
                                smi컬러표시.Text = "ffa500"
                            ElseIf smi컬러표시.Text = "darkorange" Then
                                smi컬러표시.Text = "ff8c00"
                            ElseIf smi컬러표시.Text = "tan" Then
                                smi컬러표시.Text = "d2b48c"
                            ElseIf smi컬러표시.Text = "peachpuff" Then
                                smi컬러표시.Text = "ffdab9"
                            ElseIf smi컬러표시.Text = "bisque" Then
                                smi컬러표시.Text = "ffe4c4"
                            ElseIf smi컬러표시.Text = "moccasin" Then
                                smi컬러표시.Text = "ffe4b5"
                            ElseIf smi컬러표시.Text = "navajowhite" Then
                                smi컬러표시.Text = "ffdead"
                            ElseIf smi컬러표시.Text = "wheat" Then
                                smi컬러표시.Text = "f5deb3"
                            ElseIf smi컬러표시.Text = "burlywood" Then
                                smi컬러표시.Text = "deb887"
                            ElseIf smi컬러표시.Text = "darkgoldenrod" Then
                                smi컬러표시.Text = "b8860b"
                            ElseIf smi컬러표시.Text = "goldenrod" Then
                                smi컬러표시.Text = "daa520"
                            ElseIf smi컬러표시.Text = "gold" Then
                                smi컬러표시.Text = "ffd700"
                            ElseIf smi컬러표시.Text = "yellow" Then
                                smi컬러표시.Text = "ffff00"
                            ElseIf smi컬러표시.Text = "lightgoldenrodyellow" Then
                                smi컬러표시.Text = "fafad2"
                            ElseIf smi컬러표시.Text = "palegoldenrod" Then
                                smi컬러표시.Text = "eee8aa"
                            ElseIf smi컬러표시.Text = "khaki" Then
                                smi컬러표시.Text = "f0e68c"
                            ElseIf smi컬러표시.Text = "darkkhaki" Then
                                smi컬러표시.Text = "bdb76b"
                            ElseIf smi컬러표시.Text = "lawngreen" Then
                                smi컬러표시.Text = "7cfc00"
                            ElseIf smi컬러표시.Text = "greenyellow" Then
                                smi컬러표시.Text = "adff2f"
                            ElseIf smi컬러표시.Text = "chartreuse" Then
                                smi컬러표시.Text = "7fff00"
                            ElseIf smi컬러표시.Text = "lime" Then
                                smi컬러표시.Text = "00ff00"
                            ElseIf smi컬러표시.Text = "limegreen" Then
                                smi컬러표시.Text = "32cd32"
                            ElseIf smi컬러표시.Text = "yellowgreen" Then
                                smi컬러표시.Text = "9acd32"
                            ElseIf smi컬러표시.Text = "olive" Then
                                smi컬러표시.Text = "808000"
                            ElseIf smi컬러표시.Text = "olivedrab" Then
                                smi컬러표시.Text = "6b8e23"
                            ElseIf smi컬러표시.Text = "darkolivegreen" Then
                                smi컬러표시.Text = "556b2f"
                            ElseIf smi컬러표시.Text = "forestgreen" Then
                                smi컬러표시.Text = "228b22"
                            ElseIf smi컬러표시.Text = "darkgreen" Then
                                smi컬러표시.Text = "006400"
                            ElseIf smi컬러표시.Text = "green" Then
                                smi컬러표시.Text = "008000"
                            ElseIf smi컬러표시.Text = "seagreen" Then
                                smi컬러표시.Text = "2e8b57"
                            ElseIf smi컬러표시.Text = "mediumseagreen" Then
                                smi컬러표시.Text = "3cb371"
                            ElseIf smi컬러표시.Text = "darkseagreen" Then
                                smi컬러표시.Text = "8fbc8f"
                            ElseIf smi컬러표시.Text = "lightgreen" Then
                                smi컬러표시.Text = "90ee90"
                            ElseIf smi컬러표시.Text = "palegreen" Then
                                smi컬러표시.Text = "98fb98"
                            ElseIf smi컬러표시.Text = "springgreen" Then
                                smi컬러표시.Text = "00ff7f"
                            ElseIf smi컬러표시.Text = "mediumspringgreen" Then
                                smi컬러표시.Text = "00fa9a"
                            ElseIf smi컬러표시.Text = "teal" Then
                                smi컬러표시.Text = "008080"
                            ElseIf smi컬러표시.Text = "darkcyan" Then
                                smi컬러표시.Text = "008b8b"
                            ElseIf smi컬러표시.Text = "lightseagreen" Then
                                smi컬러표시.Text = "20b2aa"
                            ElseIf smi컬러표시.Text = "mediumaquamarine" Then
                                smi컬러표시.Text = "66cdaa"
                            ElseIf smi컬러표시.Text = "cadetblue" Then
                                smi컬러표시.Text = "5f9ea0"
                            ElseIf smi컬러표시.Text = "steelblue" Then
                                smi컬러표시.Text = "4682b4"
                            ElseIf smi컬러표시.Text = "aquamarine" Then
                                smi컬러표시.Text = "7fffd4"
                            ElseIf smi컬러표시.Text = "powderblue" Then
                                smi컬러표시.Text = "b0e0e6"
                            ElseIf smi컬러표시.Text = "paleturquoise" Then
                                smi컬러표시.Text = "afeeee"
                            ElseIf smi컬러표시.Text = "lightblue" Then
                                smi컬러표시.Text = "add8e6"
                            ElseIf smi컬러표시.Text = "lightsteelblue" Then
                                smi컬러표시.Text = "b0c4de"
                            ElseIf smi컬러표시.Text = "skyblue" Then
                                smi컬러표시.Text = "87ceeb"
                            ElseIf smi컬러표시.Text = "lightskyblue" Then
                                smi컬러표시.Text = "87cefa"
                            ElseIf smi컬러표시.Text = "mediumturquoise" Then
                                smi컬러표시.Text = "48d1cc"
                            ElseIf smi컬러표시.Text = "turquoise" Then
                                smi컬러표시.Text = "40e0d0"
                            ElseIf smi컬러표시.Text = "darkturquoise" Then
                                smi컬러표시.Text = "00ced1"
                            ElseIf smi컬러표시.Text = "aqua" Then
                                smi컬러표시.Text = "00ffff"
                            ElseIf smi컬러표시.Text = "cyan" Then
                                smi컬러표시.Text = "00ffff"
                            ElseIf smi컬러표시.Text = "deepskyblue" Then
                                smi컬러표시.Text = "00bfff"
                            ElseIf smi컬러표시.Text = "dodgerblue" Then
                                smi컬러표시.Text = "1e90ff"
                            ElseIf smi컬러표시.Text = "cornflowerblue" Then
                                smi컬러표시.Text = "6495ed"
                            ElseIf smi컬러표시.Text = "royalblue" Then
                                smi컬러표시.Text = "4169e1"
                            ElseIf smi컬러표시.Text = "blue" Then
                                smi컬러표시.Text = "0000ff"
                            ElseIf smi컬러표시.Text = "mediumblue" Then
                                smi컬러표시.Text = "0000cd"
                            ElseIf smi컬러표시.Text = "navy" Then
                                smi컬러표시.Text = "000080"
                            ElseIf smi컬러표시.Text = "darkblue" Then
                                smi컬러표시.Text = "00008b"
                            ElseIf smi컬러표시.Text = "midnightblue" Then
                                smi컬러표시.Text = "191970"
                            ElseIf smi컬러표시.Text = "darkslateblue" Then
                                smi컬러표시.Text = "483d8b"
                            ElseIf smi컬러표시.Text = "slateblue" Then
                                smi컬러표시.Text = "6a5acd"
                            ElseIf smi컬러표시.Text = "mediumslateblue" Then
                                smi컬러표시.Text = "7b68ee"
                            ElseIf smi컬러표시.Text = "mediumpurple" Then
                                smi컬러표시.Text = "9370db"
                            ElseIf smi컬러표시.Text = "darkorchid" Then
                                smi컬러표시.Text = "9932cc"
                            ElseIf smi컬러표시.Text = "darkviolet" Then
                                smi컬러표시.Text = "9400d3"
                            ElseIf smi컬러표시.Text = "blueviolet" Then
                                smi컬러표시.Text = "8a2be2"
                            ElseIf smi컬러표시.Text = "mediumorchid" Then
                                smi컬러표시.Text = "ba55d3"
                            ElseIf smi컬러표시.Text = "plum" Then
                                smi컬러표시.Text = "dda0dd"
                            ElseIf smi컬러표시.Text = "lavender" Then
                                smi컬러표시.Text = "e6e6fa"
                            ElseIf smi컬러표시.Text = "thistle" Then
                                smi컬러표시.Text = "d8bfd8"
                            ElseIf smi컬러표시.Text = "orchid" Then
                                smi컬러표시.Text = "da70d6"
                            ElseIf smi컬러표시.Text = "violet" Then
                                smi컬러표시.Text = "ee82ee"
                            ElseIf smi컬러표시.Text = "indigo" Then
                                smi컬러표시.Text = "4b0082"
                            ElseIf smi컬러표시.Text = "darkmagenta" Then
                                smi컬러표시.Text = "8b008b"
                            ElseIf smi컬러표시.Text = "purple" Then
                                smi컬러표시.Text = "800080"
                            ElseIf smi컬러표시.Text = "mediumvioletred" Then
                                smi컬러표시.Text = "c71585"
                            ElseIf smi컬러표시.Text = "deeppink" Then
                                smi컬러표시.Text = "ff1493"
                            ElseIf smi컬러표시.Text = "fuchsia" Then
                                smi컬러표시.Text = "ff00ff"
                            ElseIf smi컬러표시.Text = "magenta" Then
                                smi컬러표시.Text = "ff00ff"
                            ElseIf smi컬러표시.Text = "hotpink" Then
                                smi컬러표시.Text = "ff69b4"
                            ElseIf smi컬러표시.Text = "palevioletred" Then
                                smi컬러표시.Text = "db7093"
                            ElseIf smi컬러표시.Text = "lightpink" Then
                                smi컬러표시.Text = "ffb6c1"
                            ElseIf smi컬러표시.Text = "pink" Then
                                smi컬러표시.Text = "ffc0cb"
                            ElseIf smi컬러표시.Text = "mistyrose" Then
                                smi컬러표시.Text = "ffe4e1"
                            ElseIf smi컬러표시.Text = "blanchedalmond" Then
                                smi컬러표시.Text = "ffebcd"
                            ElseIf smi컬러표시.Text = "lightyellow" Then
                                smi컬러표시.Text = "ffffe0"
                            ElseIf smi컬러표시.Text = "cornsilk" Then
                                smi컬러표시.Text = "fff8dc"
                            ElseIf smi컬러표시.Text = "antiquewhite" Then
                                smi컬러표시.Text = "faebd7"
                            ElseIf smi컬러표시.Text = "papayawhip" Then
                                smi컬러표시.Text = "ffefd5"
                            ElseIf smi컬러표시.Text = "lemonchiffon" Then
                                smi컬러표시.Text = "fffacd"
                            ElseIf smi컬러표시.Text = "beige" Then
                                smi컬러표시.Text = "f5f5dc"
                            ElseIf smi컬러표시.Text = "linen" Then
                                smi컬러표시.Text = "faf0e6"
                            ElseIf smi컬러표시.Text = "oldlace" Then
                                smi컬러표시.Text = "fdf5e6"
                            ElseIf smi컬러표시.Text = "lightcyan" Then
                                smi컬러표시.Text = "e0ffff"
                            ElseIf smi컬러표시.Text = "aliceblue" Then
                                smi컬러표시.Text = "f0f8ff"
                            ElseIf smi컬러표시.Text = "whitesmoke" Then
                                smi컬러표시.Text = "f5f5f5"
                            ElseIf smi컬러표시.Text = "lavenderblush" Then
                                smi컬러표시.Text = "fff0f5"
                            ElseIf smi컬러표시.Text = "floralwhite" Then
                                smi컬러표시.Text = "fffaf0"
                            ElseIf smi컬러표시.Text = "mintcream" Then
                                smi컬러표시.Text = "f5fffa"
                            ElseIf smi컬러표시.Text = "ghostwhite" Then
                                smi컬러표시.Text = "f8f8ff"
                            ElseIf smi컬러표시.Text = "honeydew" Then
                                smi컬러표시.Text = "f0fff0"
                            ElseIf smi컬러표시.Text = "seashell" Then
                                smi컬러표시.Text = "fff5ee"
                            ElseIf smi컬러표시.Text = "ivory" Then
                                smi컬러표시.Text = "fffff0"
                            ElseIf smi컬러표시.Text = "azure" Then
                                smi컬러표시.Text = "f0ffff"
                            ElseIf smi컬러표시.Text = "snow" Then
                                smi컬러표시.Text = "fffafa"
                            ElseIf smi컬러표시.Text = "white" Then
                                smi컬러표시.Text = "ffffff"
                            ElseIf smi컬러표시.Text = "gainsboro" Then
                                smi컬러표시.Text = "dcdcdc"
                            ElseIf smi컬러표시.Text = "lightgrey" Then
                                smi컬러표시.Text = "d3d3d3"
                            ElseIf smi컬러표시.Text = "silver" Then
                                smi컬러표시.Text = "c0c0c0"
                            ElseIf smi컬러표시.Text = "darkgray" Then
                                smi컬러표시.Text = "a9a9a9"
                            ElseIf smi컬러표시.Text = "lightslategray" Then
                                smi컬러표시.Text = "778899"
                            ElseIf smi컬러표시.Text = "slategray" Then
                                smi컬러표시.Text = "708090"
                            ElseIf smi컬러표시.Text = "gray" Then
                                smi컬러표시.Text = "808080"
                            ElseIf smi컬러표시.Text = "dimgray" Then
                                smi컬러표시.Text = "696969"
                            ElseIf smi컬러표시.Text = "darkslategray" Then
                                smi컬러표시.Text = "2f4f4f"
                            ElseIf smi컬러표시.Text = "black" Then
                                smi컬러표시.Text = "000000"
                            End If
                        End If

                        컬러값 = Val("&H00" & Strings.Right(smi컬러표시.Text, 2) & Mid(smi컬러표시.Text, 3, 2) & Strings.Left(smi컬러표시.Text, 2) & "&")
                        ' Shows the parsed colour on lblColor with alpha forced to 255, so only
                        ' the six hex digits decide what is shown.
                        lblColor.BackColor = Color.FromArgb(255, Color.FromArgb(CInt("&HD" & smi컬러표시.Text)))
                        ' Writes blue, green and red as two hex digits each, with zero padding.
                        ' For 33023: Blue = 0 gives 00, Green = 128 gives 80 and Red = 255 gives
                        ' FF, so the value is H000080FF.
                        Dim 값 As String = ("H00" & IIf(Len(Hex(Blue(컬러값))) = 1, "0", "") & Hex(Blue(컬러값)) & IIf(Len(Hex(Green(컬러값))) = 1, "0", "") & Hex(Green(컬러값)) & IIf(Len(Hex(Red(컬러값))) = 1, "0", "") & Hex(Red(컬러값)))
                        SSA컬러표시.Text = UCase(값)

                        ' Builds the SSA override in two replacements. <font color=#ff8000> first
                        ' becomes <font color=H000080FF&} and then {\c&H000080FF&}. Only the first
                        ' occurrence is replaced each time.
                        If 비교값 <> "" Then
                            문자열 = Replace(문자열, 비교값 & ">", SSA컬러표시.Text & "&}", 1, 1, vbTextCompare)
                            문자열 = Replace(문자열, "<font color=", "{\c" & "&", 1, 1, vbTextCompare)
                        End If
                    Else

                        ' A tag that starts with any other attribute is stripped of every <...>
                        ' part. That empties it and ends the loop, so the tag is removed from the
                        ' line.
                        Do While (InStr(1, 문자열, "<", vbTextCompare) <> 0)
                            Dim 시작위치, 끝위치 As Long
                            Dim 지울태그 As String
                            시작위치 = ""
                            끝위치 = ""
                            지울태그 = ""
                            끝위치 = 1
                            If (InStr(1, 문자열, "<", vbTextCompare) <> 0) Then
                                시작위치 = InStr(1, 문자열, "<", vbTextCompare)
                                If (InStr(시작위치, 문자열, ">", vbTextCompare) <> 0) Then
                                    끝위치 = InStr(시작위치, 문자열, ">", vbTextCompare) + 2
                                    지울태그 = Mid(문자열, 시작위치, 끝위치 - 시작위치 - 1)
                                End If
                            Else
                                끝위치 = 끝위치 + 1
                            End If
                            ' A "<" with no later ">" stops the stripping and leaves that text in
                            ' place.
                            If 지울태그 = "" Then
                                Exit Do
                            End If

                            문자열 = Replace(문자열, 지울태그, "", 1, -1, vbBinaryCompare)
                            Application.DoEvents()
                        Loop
                    End If
                    Application.DoEvents()
                Loop
                ' Replaces every copy of the original tag in the line. Once it is replaced, the
                ' next outer pass finds the next font tag, or none.
                line = Replace(line, 원래태그, 문자열, 1, -1, vbBinaryCompare)
                Application.DoEvents()
            Loop
            ' These known tags must be mapped before the generic stripper below, or they would be
            ' erased. A closing font tag becomes {\c}, which resets the colour override.
            line = Replace(line, "</font>", "{\c" & "}", 1, -1, vbTextCompare)
            ' Together with 587 and 588 this turns the sync and paragraph tags into the SSA
            ' Dialogue prefix and fields. For example, <sync start=12345<p class=krcc>Hi becomes
            ' Dialogue: Marked=0,12345,Default,,0000,0000,0000,,Hi.
            line = Replace(line, "<sync start=", "Dialogue: Marked=0,", 1, -1, vbTextCompare)
            line = Replace(line, "<p>", ",Default,,0000,0000,0000,,", 1, -1, vbTextCompare)
            line = Replace(line, "<p class=krcc>", ",Default,,0000,0000,0000,,", 1, -1, vbTextCompare)
            ' <br> becomes \N, the SSA hard line break.
            line = Replace(line, "<br>", "\N", 1, -1, vbTextCompare)
            line = Replace(line, "&nbsp;", " ", 1, -1, vbTextCompare) '태그 공백으로
            ' Removes every remaining <...> tag, such as <b> or </p>, one distinct tag per pass.
            ' All of its copies go at once.
            Do While (InStr(1, line, "<", vbTextCompare) <> 0)
                Dim 시작, 끝 As Long
                Dim 지울태그 As String
                시작 = ""
                끝 = ""
                지울태그 = ""
                끝 = 1
                If (InStr(1, line, "<", vbTextCompare) <> 0) Then
                    시작 = InStr(1, line, "<", vbTextCompare)
                    If (InStr(시작, line, ">", vbTextCompare) <> 0) Then
                        끝 = InStr(시작, line, ">", vbTextCompare) + 2
                        지울태그 = Mid(line, 시작, 끝 - 시작 - 1)
                    End If
                Else
                    끝 = 끝 + 1
                End If
                If 지울태그 = "" Then
                    Exit Do
                End If
                line = Replace(line, 지울태그, "", 1, -1, vbBinaryCompare)
                Application.DoEvents()
            Loop
            ' Until the first sync line nothing is inserted. After that, the raw milliseconds
            ' after the Dialogue prefix are replaced by the formatted start time and a fixed
            ' marker. The marker shows where the end time goes once the next start time is known.
            If SMI시간변수.Text = "" Then '시간값이 없을때 삭제
            Else
                line = Replace(line, "Dialogue: Marked=0," & SMI시간변수.Text, "Dialogue: Marked=0," & SMI경과시간표시.Text & "표시임ABC가나다123", 1, -1, vbTextCompare)
            End If
            ' Starts each Dialogue line on a new line of the output. The 10-character check at 625
            ' relies on that leading line break.
            If InStr(line, "Dialogue: ", vbBinaryCompare) <> "0" Then
                line = Replace(line, "Dialogue: ", vbNewLine & "Dialogue: ", 1, -1, vbTextCompare)
            End If
            ' When the start time changes, the buffered cue is finished. Its marker is replaced by
            ' ",new start time", so a cue at 00:00:05.20 followed by one at 00:00:07.50 becomes
            ' 00:00:05.20,00:00:07.50. This runs before the current line is buffered, so the new
            ' cue starts an empty buffer.
            If (이전시간표시.Text <> "") Then
                If (SMI경과시간표시.Text = 이전시간표시.Text) Then
                Else
                    If InStr(1, 기억변수, 이전시간표시.Text & "표시임ABC가나다123", vbBinaryCompare) <> "0" Then
                        기억변수 = Replace(기억변수, 이전시간표시.Text & "표시임ABC가나다123", Strings.Left(이전시간표시.Text, 11) & "," & SMI경과시간표시.Text, 1, -1, vbBinaryCompare)
                        ' Only a buffer that begins with a Dialogue line is kept. The buffer is
                        ' cleared either way, so any other buffered text is dropped.
                        If Mid(기억변수, 1, 10) = vbNewLine & "Dialogue" Then
                            변환메모리 = 변환메모리 & 기억변수
                        End If
                        기억변수 = ""
                    End If
                End If
            End If
            이전시간표시.Text = SMI경과시간표시.Text
            ' Lines are buffered only after the first sync line, so everything in the file before
            ' it is left out of the output.
            If SMI시간변수.Text <> "" Then
                기억변수 = 기억변수 & line
            End If
            ' Reading ends when ReadLine returns Nothing at the end of the file.
            line = MyStream.ReadLine()
            Application.DoEvents()
        Loop
        기억변수 = Replace(기억변수, 이전시간표시.Text & "표시임ABC가나다123", Strings.Left(이전시간표시.Text, Len(이전시간표시.Text)) & ",1" & SMI경과시간표시.Text, 1, -1, vbBinaryCompare)
        변환메모리 = 변환메모리 & 기억변수
        ' The last cue has no next start time, so its end time is its own start time with "1" in
        ' front of it, for example 00:10:00.00,100:10:00.00. Only the Dialogue lines are written,
        ' with no SSA header.
        MyStream.Close()
        ' WriteAllText with append set to True adds to an existing output file instead of
        ' replacing it, and writes UTF-16 text.
        My.Computer.FileSystem.WriteAllText(OutputS, 변환메모리, True, System.Text.Encoding.Unicode)

        변환메모리 = ""
        ' The completion message appears only in the interactive path.
        If 완료메세지보여질여부 = True Then
            MsgBox("SSA 변환 완료")
        End If
        ' Closing the form raises FormClosing, which ends the process. The End that follows covers
        ' the case where the close does not get that far.
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' RGB색상값 중 빨간색 값을 추출합니다.
    ''' </summary>
    ''' <param name="Color">색상 값</param>
    ''' <returns>정수 값</returns>
    Public Function Red(ByVal Color As Long) As Integer
        ' Returns the lowest byte of the packed value, so Red(33023) is 33023 mod 256 = 255.
        Red = CInt(Color Mod 256)
    End Function

    ''' <summary>
    ''' RGB색상값 중 녹색 값을 추출합니다.
    ''' </summary>
    ''' <param name="Color">색상 값</param>
    ''' <returns>정수 값</returns>
    ''' <remarks>색상 값 = RGB(빨간색, 녹색, 파란색) 형식</remarks>
    Public Function Green(ByVal Color As Long) As Integer
        ' Returns the second byte, so Green(33023) is (33023 \ 256) mod 256 = 128.
        Green = CInt(Color \ 256 Mod 256)
    End Function

    ''' <summary>
    ''' RGB색상값 중 파란색 값을 추출합니다.
    ''' </summary>
    ''' <param name="Color">색상 값</param>
    ''' <returns>정수 값</returns>
    ''' <remarks>색상 값 = RGB(빨간색, 녹색, 파란색) 형식</remarks>
    Public Function Blue(ByVal Color As Long) As Integer
        ' Returns the third byte, so Blue(33023) is (33023 \ 65536) mod 256 = 0.
        Blue = CInt(Color \ 65536 Mod 256)
    End Function

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
