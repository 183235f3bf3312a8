Imports System.IO

''' <summary>The settings window, shown in this process as the program shows it.</summary>
Public Class SettingsWindowTests
    <Fact>
    Public Sub StartWritesHeaderThenConversionAppendsDialogue()
        Dim f As SymeBex.MainForm = ShownMainForm()
        f.기본값버튼.PerformClick()
        ' Pressing 변환 시작 writes only the header. The form then closes and hands both paths to the
        ' Main form instance.
        StyleLine(f)
        Assert.True(f.IsDisposed)
        Assert.Equal(f.SMI경로.Text, SymeBex.My.MyProject.Forms.Main.InPutS)
        Assert.Equal(f.SSA경로.Text, SymeBex.My.MyProject.Forms.Main.OutputS)
        File.WriteAllText(f.SMI경로.Text, "<SYNC Start=1000><P Class=KRCC>hi")
        ' A separate process then appends the Dialogue lines to the header that the form wrote.
        Assert.Equal(0, RunSymeBex(f.SMI경로.Text & "|" & f.SSA경로.Text & "|False"))
        Dim lines As String() = File.ReadAllLines(f.SSA경로.Text, System.Text.Encoding.Unicode)
        ' The blank line and section order are checked relative to [V4 Styles], because the number
        ' of lines above it is not fixed by this test.
        Dim styles As Integer = Array.IndexOf(lines, "[V4 Styles]")
        Assert.Equal("[Script Info]", lines(0))
        Assert.Equal({"ScriptType: v4.00", "", "[V4 Styles]"}, lines.Skip(styles - 2).Take(3))
        ' In the default style, Bold is -1 and Italic is 0, and colours are decimal BGR integers:
        ' 16777215 for the primary, 65535 for the secondary.
        Assert.Equal({"Format: Name, Fontname, Fontsize, PrimaryColour, SecondaryColour, TertiaryColour, BackColour, Bold, Italic, BorderStyle, Outline, Shadow, Alignment, MarginL, MarginR, MarginV, AlphaLevel, Encoding",
                      "Style: Default,굴림,22,16777215,65535,0,0,-1,0,1,2.0,0.0,2,10,10,15,0,1", "", "[Events]",
                      "Format: Marked, Start, End, Style, Name, MarginL, MarginR, MarginV, Effect, Text",
                      "Dialogue: Marked=0,00:00:01.00,100:00:01.00,Default,,0000,0000,0000,,hi"}, lines.Skip(styles + 1))
    End Sub

    <Fact>
    Public Sub StartWithAnEmptyPathKeepsTheWindow()
        Dim f As SymeBex.MainForm = ShownMainForm()
        Dim folder As String = NewFolder()
        Dim messages As New List(Of String)
        ' The message box text is read from its non-public msgbox_text field. The box is then
        ' closed so that the modal PerformClick can return.
        Dim answer As Action(Of Form) = Sub(box)
                                            messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box)))
                                            box.Close()
                                        End Sub
        f.SSA경로.Text = Path.Combine(folder, "out.ssa")
        f.SMI경로.Text = ""
        ' PerformClick blocks while the message box is modal. The timer in AnswerNextWindow still
        ' ticks on that box's message loop, which lets it be answered.
        AnswerNextWindow(answer, Sub() f.시작버튼.PerformClick())
        f.SMI경로.Text = Path.Combine(folder, "in.smi")
        f.SSA경로.Text = ""
        AnswerNextWindow(answer, Sub() f.시작버튼.PerformClick())
        Assert.Equal({"SMI 파일을 선택해주세요.", "SSA 파일이 저장될곳을 지정해주세요."}, messages)
        ' After either empty path, the window stays open and no SSA file is created.
        Assert.False(f.IsDisposed)
        Assert.False(File.Exists(Path.Combine(folder, "out.ssa")))
        f.Close()
    End Sub

    <Fact>
    Public Sub FileButtonsFillThePathsAndCancelKeepsThem()
        Dim f As SymeBex.MainForm = ShownMainForm()
        Dim folder As String = NewFolder()
        ' The file is created first so the open dialog has an existing file to accept, whereas
        ' new.ssa for the save dialog does not need to exist.
        File.WriteAllText(Path.Combine(folder, "pick.smi"), "")
        f.SMI경로.Text = "old.smi"
        ' Cancelling the open dialog must leave the path that was typed earlier.
        AnswerNextWindow(Sub(d) d.CancelButton.PerformClick(), Sub() f.Opbtn.PerformClick())
        Assert.Equal("old.smi", f.SMI경로.Text)
        AnswerNextWindow(Sub(d) ChooseFile(d, Path.Combine(folder, "pick.smi")), Sub() f.Opbtn.PerformClick())
        Assert.Equal(Path.Combine(folder, "pick.smi"), f.SMI경로.Text)
        AnswerNextWindow(Sub(d) ChooseFile(d, Path.Combine(folder, "new.ssa")), Sub() f.Sabtn.PerformClick())
        Assert.Equal(Path.Combine(folder, "new.ssa"), f.SSA경로.Text)
        f.Close()
    End Sub

    ''' <summary>Types the name into the file dialog's name box and presses its accept button.</summary>
    Private Shared Sub ChooseFile(ByVal dialog As Form, ByVal name As String)
        ' The dialog's file-name box is taken to be the only ComboBox with empty text.
        dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.Text = "").Text = name
        CType(dialog.AcceptButton, Button).PerformClick()
    End Sub

    ''' <summary>Sets every option away from its default, as a user would in the window.</summary>
    Private Shared Sub ChangeEveryOption(ByVal f As SymeBex.MainForm)
        f.폰트콤보.Text = "Arial"
        f.사이즈콤보.Text = "31"
        f.굵게체크.Checked = False
        f.기울임체크.Checked = True
        ' Index 6 of the encoding list comes out as 134 in the style line.
        f.Encoding변수선택.SelectedIndex = 6
        f.첫번째색상표시.BackColor = Color.Red
        f.두번째색상표시.BackColor = Color.Lime
        f.세번째색상표시.BackColor = Color.Blue
        f.외곽선색상표시.BackColor = Color.White
        f.BRadio.Checked = True
        f.투명도업다운.Value = 128
        f.RTRadio.Checked = True
        f.Outline변수.Value = 1.5D
        f.Shadow변수.Value = 3
        f.MarginL변수.Value = 5
        f.MarginR변수.Value = 6
        ' The two MarginV values are averaged: (30 + 11) / 2 gives 20.5 in the style line.
        f.MarginV변수1.Value = 30
        f.MarginV변수2.Value = 11
    End Sub

    ''' <summary>
    ''' Red, Lime, Blue and White appear as 255, 65280, 16711680 and 16777215. Italic checked gives
    ''' -1 and Bold unchecked gives 0, BRadio gives BorderStyle 3, and RTRadio gives Alignment 7.
    ''' Outline and Shadow keep one decimal place.
    ''' </summary>
    Private Const ChangedStyle As String = "Style: Default,Arial,31,255,65280,16711680,16777215,0,-1,3,1.5,3.0,7,5,6,20.5,128,134"

    <Fact>
    Public Sub StyleOptionsShowInTheStyleLine()
        Dim f As SymeBex.MainForm = ShownMainForm()
        Dim alignments As New List(Of String)
        ' Alignment radios are checked in order from LBRadio to RMRadio. Their codes are 1, 2, 3
        ' for the first three, 5, 6, 7 for the next three, and 9, 10, 11 for the last three, so 4
        ' and 8 never occur.
        For Each radio As RadioButton In {f.LBRadio, f.CBRadio, f.RBRadio, f.LTRadio, f.CTRadio, f.RTRadio, f.LMRadio, f.CMRadio, f.RMRadio}
            radio.Checked = True
            alignments.Add(f.Alignment변수.Text)
        Next
        Assert.Equal({"1", "2", "3", "5", "6", "7", "9", "10", "11"}, alignments)
        ChangeEveryOption(f)
        ' The preview box's font follows the Bold and Italic boxes as soon as they change.
        Assert.True(f.미리보기박스.Font.Italic And Not f.미리보기박스.Font.Bold)
        Assert.Equal(ChangedStyle, StyleLine(f))
    End Sub

    <Fact>
    Public Sub DefaultsButtonRestoresEveryOption()
        Dim f As SymeBex.MainForm = ShownMainForm()
        ChangeEveryOption(f)
        f.기본값버튼.PerformClick()
        Assert.Equal("Style: Default,굴림,22,16777215,65535,0,0,-1,0,1,2.0,0.0,2,10,10,15,0,1", StyleLine(f))
    End Sub

    <Fact>
    Public Sub OptionsComeBackWhenTheWindowOpensAgain()
        Dim f As SymeBex.MainForm = ShownMainForm()
        ChangeEveryOption(f)
        f.Close()
        ' A new MainForm instance restores in its Load the options that the closed one had.
        Assert.Equal(ChangedStyle, StyleLine(ShownMainForm()))
    End Sub

    <Fact>
    Public Sub InformationButtonShowsNameAndVersion()
        Dim f As SymeBex.MainForm = ShownMainForm()
        Dim shown As String = ""
        AnswerNextWindow(Sub(info)
                             shown = CType(info, SymeBex.Info).프로그램이름.Text
                             info.Close()
                         End Sub, Sub() f.InfoBTN.PerformClick())
        Assert.Matches("^SymeBex v\d+\.\d+\.\d+\.\d+$", shown)
        ' The information window's text must match MainForm's title exactly.
        Assert.Equal(f.Text, shown)
        f.Close()
    End Sub

    <Fact>
    Public Sub CloseButtonClosesTheWindow()
        Dim f As SymeBex.MainForm = ShownMainForm()
        f.닫기버튼.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
