''' <summary>
''' Collects subtitle style choices, previews the chosen font, and on start writes an SSA header
''' file whose Default style line is built from those choices. The radio buttons and the encoding
''' list do not feed the output directly: their change handlers copy a code into the text boxes
''' BorderStyle변수, Alignment변수 and Encoding변수, which the start handler then reads. The style
''' controls are restored from My.Settings on load and written back on close, so the form reopens as
''' it was left. The SMI and SSA path boxes are not saved. After writing the file, the start handler
''' passes both paths to Main and closes the form, which also triggers the save.
''' </summary>
Public Class MainForm
    ''' <summary>
    ''' Runs on every close, including through 닫기버튼 and the start handler, so settings are saved
    ''' after a conversion too. Save() writes the assigned values to the user settings store at this
    ''' point.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.폰트콤보 = 폰트콤보.Text
        My.Settings.사이즈콤보 = 사이즈콤보.Text
        My.Settings.굵게체크 = 굵게체크.Checked
        My.Settings.기울임체크 = 기울임체크.Checked
        My.Settings.Encoding변수선택 = Encoding변수선택.SelectedIndex
        My.Settings.첫번째색상표시 = 첫번째색상표시.BackColor
        My.Settings.두번째색상표시 = 두번째색상표시.BackColor
        My.Settings.세번째색상표시 = 세번째색상표시.BackColor
        My.Settings.외곽선색상표시 = 외곽선색상표시.BackColor
        My.Settings.OGRadio = OGRadio.Checked
        My.Settings.BRadio = BRadio.Checked
        My.Settings.투명도업다운 = 투명도업다운.Value
        My.Settings.LTRadio = LTRadio.Checked
        My.Settings.CTRadio = CTRadio.Checked
        My.Settings.RTRadio = RTRadio.Checked
        My.Settings.LMRadio = LMRadio.Checked
        My.Settings.CMRadio = CMRadio.Checked
        My.Settings.RMRadio = RMRadio.Checked
        My.Settings.LBRadio = LBRadio.Checked
        My.Settings.CBRadio = CBRadio.Checked
        My.Settings.RBRadio = RBRadio.Checked
        My.Settings.Outline변수 = Outline변수.Value
        My.Settings.Shadow변수 = Shadow변수.Value
        My.Settings.MarginV변수1 = MarginV변수1.Value
        My.Settings.MarginV변수2 = MarginV변수2.Value
        My.Settings.MarginL변수 = MarginL변수.Value
        My.Settings.MarginR변수 = MarginR변수.Value
        My.Settings.Save()
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "SymeBex v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
        Dim ff As FontFamily
        ' The font list is filled before 폰트콤보.Text is restored, so a saved name can match a list
        ' entry.
        For Each ff In System.Drawing.FontFamily.Families
            폰트콤보.Items.Add(ff.Name)
        Next
        폰트콤보.Text = My.Settings.폰트콤보
        사이즈콤보.Text = My.Settings.사이즈콤보
        굵게체크.Checked = My.Settings.굵게체크
        기울임체크.Checked = My.Settings.기울임체크
        ' Assigning SelectedIndex raises SelectedIndexChanged when the value changes, which fills
        ' Encoding변수 with the matching code.
        Encoding변수선택.SelectedIndex = My.Settings.Encoding변수선택
        첫번째색상표시.BackColor = My.Settings.첫번째색상표시
        두번째색상표시.BackColor = My.Settings.두번째색상표시
        세번째색상표시.BackColor = My.Settings.세번째색상표시
        외곽선색상표시.BackColor = My.Settings.외곽선색상표시
        ' Setting a radio to True raises its CheckedChanged and so sets BorderStyle변수. Setting one
        ' to False leaves the code box alone, because each handler acts only on the checked state.
        OGRadio.Checked = My.Settings.OGRadio
        BRadio.Checked = My.Settings.BRadio
        투명도업다운.Value = My.Settings.투명도업다운
        ' Only the radio restored as checked writes Alignment변수. If none was saved as checked,
        ' Alignment변수 keeps whatever text it already had.
        LTRadio.Checked = My.Settings.LTRadio
        CTRadio.Checked = My.Settings.CTRadio
        RTRadio.Checked = My.Settings.RTRadio
        LMRadio.Checked = My.Settings.LMRadio
        CMRadio.Checked = My.Settings.CMRadio
        RMRadio.Checked = My.Settings.RMRadio
        LBRadio.Checked = My.Settings.LBRadio
        CBRadio.Checked = My.Settings.CBRadio
        RBRadio.Checked = My.Settings.RBRadio
        Outline변수.Value = My.Settings.Outline변수
        Shadow변수.Value = My.Settings.Shadow변수
        MarginV변수1.Value = My.Settings.MarginV변수1
        MarginV변수2.Value = My.Settings.MarginV변수2
        MarginL변수.Value = My.Settings.MarginL변수
        MarginR변수.Value = My.Settings.MarginR변수
        ' Seeding each ColorDialog with its swatch makes the dialog open on the current color. The
        ' preview call that follows redraws the sample once with all restored values, whichever
        ' change events fired above.
        ColorDialog1.Color = 첫번째색상표시.BackColor
        ColorDialog2.Color = 두번째색상표시.BackColor
        ColorDialog3.Color = 세번째색상표시.BackColor
        ColorDialog4.Color = 외곽선색상표시.BackColor
        자막미리보기버튼_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shows the font name in the chosen font, size and style. It is called directly by Load and by
    ''' the four font-related change handlers with Nothing arguments, which it ignores.
    ''' </summary>
    Private Sub 자막미리보기버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 자막미리보기버튼.Click
        ' Any failure, such as a non-numeric size text or a size of 0, skips the failing line, so
        ' the preview keeps its previous font instead of raising.
        On Error Resume Next
        미리보기박스.Text = 폰트콤보.Text
        ' Nothing stands for no style bit, so the Or below gives Bold, Italic, both, or Regular
        ' when neither box is checked.
        Dim 굵게스타일 As Object
        If 굵게체크.Checked Then
            굵게스타일 = FontStyle.Bold
        Else
            굵게스타일 = Nothing
        End If
        Dim 기울임스타일 As Object
        If 기울임체크.Checked Then
            기울임스타일 = FontStyle.Italic
        Else
            기울임스타일 = Nothing
        End If
        미리보기박스.Font = New Font(폰트콤보.Text, 사이즈콤보.Text, 굵게스타일 Or 기울임스타일, GraphicsUnit.Point)

    End Sub

    Private Sub 사이즈콤보_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 사이즈콤보.SelectedIndexChanged
        자막미리보기버튼_Click(Nothing, Nothing)
    End Sub

    Private Sub 폰트콤보_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 폰트콤보.SelectedIndexChanged
        자막미리보기버튼_Click(Nothing, Nothing)
    End Sub

    Private Sub 굵게체크_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 굵게체크.CheckedChanged
        자막미리보기버튼_Click(Nothing, Nothing)
    End Sub

    Private Sub 기울임체크_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 기울임체크.CheckedChanged
        자막미리보기버튼_Click(Nothing, Nothing)
    End Sub

    Private Sub 닫기버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 닫기버튼.Click
        Me.Close()
    End Sub

    Private Sub 첫번째색상버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 첫번째색상버튼.Click
        ' The swatch changes only on OK; Cancel leaves the current color in place.
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            첫번째색상표시.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub 두번째색상버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 두번째색상버튼.Click
        If ColorDialog2.ShowDialog = DialogResult.OK Then
            두번째색상표시.BackColor = ColorDialog2.Color
        End If
    End Sub

    Private Sub 세번째색상버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 세번째색상버튼.Click
        If ColorDialog3.ShowDialog = DialogResult.OK Then
            세번째색상표시.BackColor = ColorDialog3.Color
        End If
    End Sub

    Private Sub 외곽선색상버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 외곽선색상버튼.Click
        If ColorDialog4.ShowDialog = DialogResult.OK Then
            외곽선색상표시.BackColor = ColorDialog4.Color
        End If
    End Sub

    Private Sub OGRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OGRadio.CheckedChanged
        ' OG gives border style code "1" and B gives "3". The code goes into BorderStyle변수, which
        ' the start handler copies into the style line.
        If OGRadio.Checked = True Then
            BorderStyle변수.Text = "1"
        End If
    End Sub

    Private Sub BRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BRadio.CheckedChanged
        If BRadio.Checked = True Then
            BorderStyle변수.Text = "3"
        End If
    End Sub

    Private Sub Encoding변수선택_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Encoding변수선택.SelectedIndexChanged
        ' Maps the list position to the number written as the last field of the style line; for
        ' example, index 3 writes "128". Indexes 4 and 5 both write "129". Any index other than 0
        ' to 19 leaves Encoding변수 unchanged.
        If Encoding변수선택.SelectedIndex = 0 Then
            Encoding변수.Text = "0"
        ElseIf Encoding변수선택.SelectedIndex = 1 Then
            Encoding변수.Text = "1"
        ElseIf Encoding변수선택.SelectedIndex = 2 Then
            Encoding변수.Text = "2"
        ElseIf Encoding변수선택.SelectedIndex = 3 Then
            Encoding변수.Text = "128"
        ElseIf Encoding변수선택.SelectedIndex = 4 Then
            Encoding변수.Text = "129"
        ElseIf Encoding변수선택.SelectedIndex = 5 Then
            Encoding변수.Text = "129"
        ElseIf Encoding변수선택.SelectedIndex = 6 Then
            Encoding변수.Text = "134"
        ElseIf Encoding변수선택.SelectedIndex = 7 Then
            Encoding변수.Text = "136"
        ElseIf Encoding변수선택.SelectedIndex = 8 Then
            Encoding변수.Text = "255"
        ElseIf Encoding변수선택.SelectedIndex = 9 Then
            Encoding변수.Text = "130"
        ElseIf Encoding변수선택.SelectedIndex = 10 Then
            Encoding변수.Text = "177"
        ElseIf Encoding변수선택.SelectedIndex = 11 Then
            Encoding변수.Text = "178"
        ElseIf Encoding변수선택.SelectedIndex = 12 Then
            Encoding변수.Text = "161"
        ElseIf Encoding변수선택.SelectedIndex = 13 Then
            Encoding변수.Text = "162"
        ElseIf Encoding변수선택.SelectedIndex = 14 Then
            Encoding변수.Text = "163"
        ElseIf Encoding변수선택.SelectedIndex = 15 Then
            Encoding변수.Text = "222"
        ElseIf Encoding변수선택.SelectedIndex = 16 Then
            Encoding변수.Text = "238"
        ElseIf Encoding변수선택.SelectedIndex = 17 Then
            Encoding변수.Text = "204"
        ElseIf Encoding변수선택.SelectedIndex = 18 Then
            Encoding변수.Text = "77"
        ElseIf Encoding변수선택.SelectedIndex = 19 Then
            Encoding변수.Text = "186"
        End If
    End Sub

    Private Sub LTRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTRadio.CheckedChanged
        ' The nine radios map to alignment codes: LT, CT and RT give 5, 6 and 7; LM, CM and RM
        ' give 9, 10 and 11; LB, CB and RB give 1, 2 and 3.
        If LTRadio.Checked = True Then
            Alignment변수.Text = "5"
        End If
    End Sub

    Private Sub CTRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CTRadio.CheckedChanged
        If CTRadio.Checked = True Then
            Alignment변수.Text = "6"
        End If
    End Sub

    Private Sub RTRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTRadio.CheckedChanged
        If RTRadio.Checked = True Then
            Alignment변수.Text = "7"
        End If
    End Sub

    Private Sub LMRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LMRadio.CheckedChanged
        If LMRadio.Checked = True Then
            Alignment변수.Text = "9"
        End If
    End Sub

    Private Sub CMRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMRadio.CheckedChanged
        If CMRadio.Checked = True Then
            Alignment변수.Text = "10"
        End If
    End Sub

    Private Sub RMRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RMRadio.CheckedChanged
        If RMRadio.Checked = True Then
            Alignment변수.Text = "11"
        End If
    End Sub

    Private Sub LBRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBRadio.CheckedChanged
        If LBRadio.Checked = True Then
            Alignment변수.Text = "1"
        End If
    End Sub

    Private Sub CBRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBRadio.CheckedChanged
        If CBRadio.Checked = True Then
            Alignment변수.Text = "2"
        End If
    End Sub

    Private Sub RBRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBRadio.CheckedChanged
        If RBRadio.Checked = True Then
            Alignment변수.Text = "3"
        End If
    End Sub

    Private Sub 시작버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 시작버튼.Click
        Dim 첫번째색상, 두번째색상, 세번째색상, 외곽선색상 As Integer
        Dim 굵게변수, 기울임변수 As String
        ' Both paths must be non-empty; otherwise a message is shown and nothing is written.
        ' Whether the paths exist is not checked here.
        If SMI경로.Text = "" Then
            MsgBox("SMI 파일을 선택해주세요.")
            Exit Sub
        End If
        If SSA경로.Text = "" Then
            MsgBox("SSA 파일이 저장될곳을 지정해주세요.")
            Exit Sub
        End If

        ' Bold and italic are written as -1 for on and 0 for off.
        If 굵게체크.Checked = True Then
            굵게변수 = "-1"
        Else
            굵게변수 = "0"
        End If
        ' The style line is assembled in this order: Default, font, size, the three colors,
        ' outline color, bold, italic, border style, outline, shadow, alignment, MarginL, MarginR,
        ' vertical margin, transparency, encoding. Colors pass through ColorTranslator.ToOle,
        ' which puts red in the low byte, so White becomes 16777215 and Yellow (R 255, G 255, B 0)
        ' becomes 65535. The vertical margin is the mean of the two MarginV boxes: 20 and 10 give
        ' 15, while 20 and 11 give 15.5.
        If 기울임체크.Checked = True Then
            기울임변수 = "-1"
        Else
            기울임변수 = "0"
        End If
        자막설정결과.Text = "Default," & 폰트콤보.Text & "," & 사이즈콤보.Text & ","
        첫번째색상 = System.Drawing.ColorTranslator.ToOle(첫번째색상표시.BackColor)
        자막설정결과.Text = 자막설정결과.Text & 첫번째색상.ToString & ","
        두번째색상 = System.Drawing.ColorTranslator.ToOle(두번째색상표시.BackColor)
        자막설정결과.Text = 자막설정결과.Text & 두번째색상.ToString & ","
        세번째색상 = System.Drawing.ColorTranslator.ToOle(세번째색상표시.BackColor)
        자막설정결과.Text = 자막설정결과.Text & 세번째색상.ToString & ","
        외곽선색상 = System.Drawing.ColorTranslator.ToOle(외곽선색상표시.BackColor)
        자막설정결과.Text = 자막설정결과.Text & 외곽선색상.ToString & "," & 굵게변수 & "," & 기울임변수 & "," & BorderStyle변수.Text & "," & Outline변수.Text & "," & Shadow변수.Text & "," & Alignment변수.Text & "," & MarginL변수.Text & "," & MarginR변수.Text & "," & Val(Val(MarginV변수1.Text) + Val(MarginV변수2.Text)) / 2 & "," & 투명도업다운.Value & "," & Encoding변수.Text

        ' Overwrites any existing file (append is False) using Encoding.Unicode. 두번째SSA스크립트's text
        ' is joined to the style line with no separator, so it must end exactly where the style
        ' values begin. The file stops after the [Events] heading and its Format line; no event
        ' lines are written here.
        My.Computer.FileSystem.WriteAllText(SSA경로.Text, 첫번째SSA스크립트.Text & vbCrLf & vbCrLf & 두번째SSA스크립트.Text & 자막설정결과.Text & vbCrLf & vbCrLf & "[Events]" & vbCrLf & "Format: Marked, Start, End, Style, Name, MarginL, MarginR, MarginV, Effect, Text", False, System.Text.Encoding.Unicode)
        ' Main.InPutS and Main.OutputS receive the source and target paths before Close, which
        ' also runs FormClosed and saves the settings.
        Main.InPutS = SMI경로.Text
        Main.OutputS = SSA경로.Text
        Me.Close()
    End Sub

    Private Sub Opbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opbtn.Click
        ' Clearing FileName first means a cancelled dialog leaves it empty, so the path box keeps
        ' its old value.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            SMI경로.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Sabtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sabtn.Click
        ' Same pattern as the open button: a cancelled save dialog leaves SSA경로 untouched.
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.ShowDialog()
        If SaveFileDialog1.FileName <> "" Then
            SSA경로.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub InfoBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoBTN.Click
        Info.ShowDialog()
    End Sub

    ''' <summary>
    ''' Restores fixed defaults. The control setters fire the same change handlers as user input, so
    ''' the code boxes follow along.
    ''' </summary>
    Private Sub 기본값버튼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 기본값버튼.Click
        폰트콤보.Text = "굴림"
        사이즈콤보.Text = "22"
        굵게체크.Checked = True
        기울임체크.Checked = False
        ' Index 1 writes encoding code "1" through the list's change handler.
        Encoding변수선택.SelectedIndex = 1
        첫번째색상표시.BackColor = Color.White
        두번째색상표시.BackColor = Color.Yellow
        세번째색상표시.BackColor = Color.Black
        외곽선색상표시.BackColor = Color.Black
        ' Checking OG gives border style code "1"; unchecking BRadio afterwards changes nothing.
        OGRadio.Checked = True
        BRadio.Checked = False
        투명도업다운.Value = 0
        LTRadio.Checked = False
        CTRadio.Checked = False
        RTRadio.Checked = False
        LMRadio.Checked = False
        CMRadio.Checked = False
        RMRadio.Checked = False
        LBRadio.Checked = False
        ' Checking CB makes Alignment변수 "2". The False assignments around it do not touch
        ' Alignment변수.
        CBRadio.Checked = True
        RBRadio.Checked = False
        Outline변수.Value = 2
        Shadow변수.Value = 0
        ' These values give a vertical margin of (20 + 10) / 2 = 15 in the style line.
        MarginV변수1.Value = 20
        MarginV변수2.Value = 10
        MarginL변수.Value = 10
        MarginR변수.Value = 10
    End Sub
End Class
