<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Sabtn = New System.Windows.Forms.Button()
        Me.SSA경로 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Opbtn = New System.Windows.Forms.Button()
        Me.SMI경로 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.미리보기박스 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.기울임체크 = New System.Windows.Forms.CheckBox()
        Me.굵게체크 = New System.Windows.Forms.CheckBox()
        Me.사이즈콤보 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.폰트콤보 = New System.Windows.Forms.ComboBox()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.자막미리보기버튼 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Encoding변수선택 = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RBRadio = New System.Windows.Forms.RadioButton()
        Me.CBRadio = New System.Windows.Forms.RadioButton()
        Me.LBRadio = New System.Windows.Forms.RadioButton()
        Me.RMRadio = New System.Windows.Forms.RadioButton()
        Me.CMRadio = New System.Windows.Forms.RadioButton()
        Me.LMRadio = New System.Windows.Forms.RadioButton()
        Me.RTRadio = New System.Windows.Forms.RadioButton()
        Me.CTRadio = New System.Windows.Forms.RadioButton()
        Me.LTRadio = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MarginV변수2 = New System.Windows.Forms.NumericUpDown()
        Me.MarginR변수 = New System.Windows.Forms.NumericUpDown()
        Me.MarginL변수 = New System.Windows.Forms.NumericUpDown()
        Me.MarginV변수1 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Shadow변수 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Outline변수 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.외곽선색상표시 = New System.Windows.Forms.Panel()
        Me.세번째색상표시 = New System.Windows.Forms.Panel()
        Me.두번째색상표시 = New System.Windows.Forms.Panel()
        Me.첫번째색상표시 = New System.Windows.Forms.Panel()
        Me.외곽선색상버튼 = New System.Windows.Forms.Button()
        Me.세번째색상버튼 = New System.Windows.Forms.Button()
        Me.두번째색상버튼 = New System.Windows.Forms.Button()
        Me.첫번째색상버튼 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.투명도업다운 = New System.Windows.Forms.NumericUpDown()
        Me.자막투명도표시 = New System.Windows.Forms.Label()
        Me.BRadio = New System.Windows.Forms.RadioButton()
        Me.OGRadio = New System.Windows.Forms.RadioButton()
        Me.시작버튼 = New System.Windows.Forms.Button()
        Me.닫기버튼 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog3 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog4 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.자막설정결과 = New System.Windows.Forms.TextBox()
        Me.Alignment변수 = New System.Windows.Forms.TextBox()
        Me.Encoding변수 = New System.Windows.Forms.TextBox()
        Me.BorderStyle변수 = New System.Windows.Forms.TextBox()
        Me.첫번째SSA스크립트 = New System.Windows.Forms.Label()
        Me.두번째SSA스크립트 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.InfoBTN = New System.Windows.Forms.Button()
        Me.기본값버튼 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.MarginV변수2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarginR변수, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarginL변수, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarginV변수1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shadow변수, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Outline변수, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.투명도업다운, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Sabtn)
        Me.GroupBox1.Controls.Add(Me.SSA경로)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Opbtn)
        Me.GroupBox1.Controls.Add(Me.SMI경로)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(492, 83)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SMI자막 선택 및 SSA 저장될 곳"
        '
        'Sabtn
        '
        Me.Sabtn.Location = New System.Drawing.Point(425, 45)
        Me.Sabtn.Name = "Sabtn"
        Me.Sabtn.Size = New System.Drawing.Size(44, 23)
        Me.Sabtn.TabIndex = 5
        Me.Sabtn.Text = "..."
        Me.Sabtn.UseVisualStyleBackColor = True
        '
        'SSA경로
        '
        Me.SSA경로.Location = New System.Drawing.Point(82, 47)
        Me.SSA경로.Name = "SSA경로"
        Me.SSA경로.Size = New System.Drawing.Size(337, 21)
        Me.SSA경로.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "SSA 파일:"
        '
        'Opbtn
        '
        Me.Opbtn.Location = New System.Drawing.Point(425, 18)
        Me.Opbtn.Name = "Opbtn"
        Me.Opbtn.Size = New System.Drawing.Size(44, 23)
        Me.Opbtn.TabIndex = 2
        Me.Opbtn.Text = "..."
        Me.Opbtn.UseVisualStyleBackColor = True
        '
        'SMI경로
        '
        Me.SMI경로.Location = New System.Drawing.Point(82, 20)
        Me.SMI경로.Name = "SMI경로"
        Me.SMI경로.Size = New System.Drawing.Size(337, 21)
        Me.SMI경로.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SMI 파일:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.미리보기박스)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.기울임체크)
        Me.GroupBox2.Controls.Add(Me.굵게체크)
        Me.GroupBox2.Controls.Add(Me.사이즈콤보)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.폰트콤보)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 101)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(492, 146)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "글꼴"
        '
        '미리보기박스
        '
        Me.미리보기박스.BackColor = System.Drawing.Color.White
        Me.미리보기박스.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.미리보기박스.Location = New System.Drawing.Point(307, 65)
        Me.미리보기박스.Name = "미리보기박스"
        Me.미리보기박스.Size = New System.Drawing.Size(162, 65)
        Me.미리보기박스.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(305, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "미리보기"
        '
        '기울임체크
        '
        Me.기울임체크.AutoSize = True
        Me.기울임체크.Location = New System.Drawing.Point(208, 114)
        Me.기울임체크.Name = "기울임체크"
        Me.기울임체크.Size = New System.Drawing.Size(60, 16)
        Me.기울임체크.TabIndex = 5
        Me.기울임체크.Text = "기울임"
        Me.기울임체크.UseVisualStyleBackColor = True
        '
        '굵게체크
        '
        Me.굵게체크.AutoSize = True
        Me.굵게체크.Location = New System.Drawing.Point(208, 95)
        Me.굵게체크.Name = "굵게체크"
        Me.굵게체크.Size = New System.Drawing.Size(48, 16)
        Me.굵게체크.TabIndex = 4
        Me.굵게체크.Text = "굵게"
        Me.굵게체크.UseVisualStyleBackColor = True
        '
        '사이즈콤보
        '
        Me.사이즈콤보.FormattingEnabled = True
        Me.사이즈콤보.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.사이즈콤보.Location = New System.Drawing.Point(208, 65)
        Me.사이즈콤보.Name = "사이즈콤보"
        Me.사이즈콤보.Size = New System.Drawing.Size(81, 20)
        Me.사이즈콤보.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(206, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "사이즈/스타일"
        '
        '폰트콤보
        '
        Me.폰트콤보.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.폰트콤보.FormattingEnabled = True
        Me.폰트콤보.Location = New System.Drawing.Point(16, 22)
        Me.폰트콤보.Name = "폰트콤보"
        Me.폰트콤보.Size = New System.Drawing.Size(184, 115)
        Me.폰트콤보.TabIndex = 1
        '
        '자막미리보기버튼
        '
        Me.자막미리보기버튼.Location = New System.Drawing.Point(635, 20)
        Me.자막미리보기버튼.Name = "자막미리보기버튼"
        Me.자막미리보기버튼.Size = New System.Drawing.Size(132, 42)
        Me.자막미리보기버튼.TabIndex = 2
        Me.자막미리보기버튼.Text = "자막미리보기버튼"
        Me.자막미리보기버튼.UseVisualStyleBackColor = True
        Me.자막미리보기버튼.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Encoding변수선택)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 253)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(279, 56)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "문자인코딩"
        '
        'Encoding변수선택
        '
        Me.Encoding변수선택.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Encoding변수선택.FormattingEnabled = True
        Me.Encoding변수선택.Items.AddRange(New Object() {"ANSI (0)", "DEFAULT (1)", "SYMBOL (2)", "SHIFTJIS (128)", "HANGEUL (129)", "HANGUL (129)", "GB2312 (134)", "CHINESEBIG5 (136)", "OEM (255)", "JOHAB (130)", "HEBREW (177)", "ARABIC (178)", "GREEK (161)", "TURKISH (162)", "VIETNAMSE (163)", "THAI (222)", "EASTEUROPE (238)", "RUSSIAN (204)", "MAC (77)", "BALTIC (186)"})
        Me.Encoding변수선택.Location = New System.Drawing.Point(16, 22)
        Me.Encoding변수선택.Name = "Encoding변수선택"
        Me.Encoding변수선택.Size = New System.Drawing.Size(199, 20)
        Me.Encoding변수선택.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RBRadio)
        Me.GroupBox4.Controls.Add(Me.CBRadio)
        Me.GroupBox4.Controls.Add(Me.LBRadio)
        Me.GroupBox4.Controls.Add(Me.RMRadio)
        Me.GroupBox4.Controls.Add(Me.CMRadio)
        Me.GroupBox4.Controls.Add(Me.LMRadio)
        Me.GroupBox4.Controls.Add(Me.RTRadio)
        Me.GroupBox4.Controls.Add(Me.CTRadio)
        Me.GroupBox4.Controls.Add(Me.LTRadio)
        Me.GroupBox4.Location = New System.Drawing.Point(306, 253)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(198, 138)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "위치"
        '
        'RBRadio
        '
        Me.RBRadio.AutoSize = True
        Me.RBRadio.Location = New System.Drawing.Point(151, 103)
        Me.RBRadio.Name = "RBRadio"
        Me.RBRadio.Size = New System.Drawing.Size(14, 13)
        Me.RBRadio.TabIndex = 8
        Me.RBRadio.TabStop = True
        Me.RBRadio.UseVisualStyleBackColor = True
        '
        'CBRadio
        '
        Me.CBRadio.AutoSize = True
        Me.CBRadio.Location = New System.Drawing.Point(88, 103)
        Me.CBRadio.Name = "CBRadio"
        Me.CBRadio.Size = New System.Drawing.Size(14, 13)
        Me.CBRadio.TabIndex = 7
        Me.CBRadio.TabStop = True
        Me.CBRadio.UseVisualStyleBackColor = True
        '
        'LBRadio
        '
        Me.LBRadio.AutoSize = True
        Me.LBRadio.Location = New System.Drawing.Point(26, 103)
        Me.LBRadio.Name = "LBRadio"
        Me.LBRadio.Size = New System.Drawing.Size(14, 13)
        Me.LBRadio.TabIndex = 6
        Me.LBRadio.TabStop = True
        Me.LBRadio.UseVisualStyleBackColor = True
        '
        'RMRadio
        '
        Me.RMRadio.AutoSize = True
        Me.RMRadio.Location = New System.Drawing.Point(151, 65)
        Me.RMRadio.Name = "RMRadio"
        Me.RMRadio.Size = New System.Drawing.Size(14, 13)
        Me.RMRadio.TabIndex = 5
        Me.RMRadio.TabStop = True
        Me.RMRadio.UseVisualStyleBackColor = True
        '
        'CMRadio
        '
        Me.CMRadio.AutoSize = True
        Me.CMRadio.Location = New System.Drawing.Point(88, 65)
        Me.CMRadio.Name = "CMRadio"
        Me.CMRadio.Size = New System.Drawing.Size(14, 13)
        Me.CMRadio.TabIndex = 4
        Me.CMRadio.TabStop = True
        Me.CMRadio.UseVisualStyleBackColor = True
        '
        'LMRadio
        '
        Me.LMRadio.AutoSize = True
        Me.LMRadio.Location = New System.Drawing.Point(26, 65)
        Me.LMRadio.Name = "LMRadio"
        Me.LMRadio.Size = New System.Drawing.Size(14, 13)
        Me.LMRadio.TabIndex = 3
        Me.LMRadio.TabStop = True
        Me.LMRadio.UseVisualStyleBackColor = True
        '
        'RTRadio
        '
        Me.RTRadio.AutoSize = True
        Me.RTRadio.Location = New System.Drawing.Point(151, 26)
        Me.RTRadio.Name = "RTRadio"
        Me.RTRadio.Size = New System.Drawing.Size(14, 13)
        Me.RTRadio.TabIndex = 2
        Me.RTRadio.TabStop = True
        Me.RTRadio.UseVisualStyleBackColor = True
        '
        'CTRadio
        '
        Me.CTRadio.AutoSize = True
        Me.CTRadio.Location = New System.Drawing.Point(88, 26)
        Me.CTRadio.Name = "CTRadio"
        Me.CTRadio.Size = New System.Drawing.Size(14, 13)
        Me.CTRadio.TabIndex = 1
        Me.CTRadio.TabStop = True
        Me.CTRadio.UseVisualStyleBackColor = True
        '
        'LTRadio
        '
        Me.LTRadio.AutoSize = True
        Me.LTRadio.Location = New System.Drawing.Point(26, 26)
        Me.LTRadio.Name = "LTRadio"
        Me.LTRadio.Size = New System.Drawing.Size(14, 13)
        Me.LTRadio.TabIndex = 0
        Me.LTRadio.TabStop = True
        Me.LTRadio.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.MarginV변수2)
        Me.GroupBox5.Controls.Add(Me.MarginR변수)
        Me.GroupBox5.Controls.Add(Me.MarginL변수)
        Me.GroupBox5.Controls.Add(Me.MarginV변수1)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Shadow변수)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Outline변수)
        Me.GroupBox5.Location = New System.Drawing.Point(306, 397)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(198, 162)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "외곽선 / 그림자 / 여백"
        '
        'MarginV변수2
        '
        Me.MarginV변수2.Location = New System.Drawing.Point(75, 124)
        Me.MarginV변수2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.MarginV변수2.Name = "MarginV변수2"
        Me.MarginV변수2.Size = New System.Drawing.Size(50, 21)
        Me.MarginV변수2.TabIndex = 8
        '
        'MarginR변수
        '
        Me.MarginR변수.Location = New System.Drawing.Point(131, 115)
        Me.MarginR변수.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.MarginR변수.Name = "MarginR변수"
        Me.MarginR변수.Size = New System.Drawing.Size(50, 21)
        Me.MarginR변수.TabIndex = 7
        '
        'MarginL변수
        '
        Me.MarginL변수.Location = New System.Drawing.Point(19, 115)
        Me.MarginL변수.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.MarginL변수.Name = "MarginL변수"
        Me.MarginL변수.Size = New System.Drawing.Size(50, 21)
        Me.MarginL변수.TabIndex = 6
        '
        'MarginV변수1
        '
        Me.MarginV변수1.Location = New System.Drawing.Point(75, 97)
        Me.MarginV변수1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.MarginV변수1.Name = "MarginV변수1"
        Me.MarginV변수1.Size = New System.Drawing.Size(50, 21)
        Me.MarginV변수1.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "그림자 깊이"
        '
        'Shadow변수
        '
        Me.Shadow변수.DecimalPlaces = 1
        Me.Shadow변수.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Shadow변수.Location = New System.Drawing.Point(94, 59)
        Me.Shadow변수.Name = "Shadow변수"
        Me.Shadow변수.Size = New System.Drawing.Size(86, 21)
        Me.Shadow변수.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "외곽선 두께"
        '
        'Outline변수
        '
        Me.Outline변수.DecimalPlaces = 1
        Me.Outline변수.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Outline변수.Location = New System.Drawing.Point(94, 31)
        Me.Outline변수.Name = "Outline변수"
        Me.Outline변수.Size = New System.Drawing.Size(86, 21)
        Me.Outline변수.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.외곽선색상표시)
        Me.GroupBox6.Controls.Add(Me.세번째색상표시)
        Me.GroupBox6.Controls.Add(Me.두번째색상표시)
        Me.GroupBox6.Controls.Add(Me.첫번째색상표시)
        Me.GroupBox6.Controls.Add(Me.외곽선색상버튼)
        Me.GroupBox6.Controls.Add(Me.세번째색상버튼)
        Me.GroupBox6.Controls.Add(Me.두번째색상버튼)
        Me.GroupBox6.Controls.Add(Me.첫번째색상버튼)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 315)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(279, 151)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "색상(자막에 지정된 색상을 우선합니다)"
        '
        '외곽선색상표시
        '
        Me.외곽선색상표시.Location = New System.Drawing.Point(180, 115)
        Me.외곽선색상표시.Name = "외곽선색상표시"
        Me.외곽선색상표시.Size = New System.Drawing.Size(35, 25)
        Me.외곽선색상표시.TabIndex = 12
        '
        '세번째색상표시
        '
        Me.세번째색상표시.Location = New System.Drawing.Point(180, 84)
        Me.세번째색상표시.Name = "세번째색상표시"
        Me.세번째색상표시.Size = New System.Drawing.Size(35, 25)
        Me.세번째색상표시.TabIndex = 12
        '
        '두번째색상표시
        '
        Me.두번째색상표시.Location = New System.Drawing.Point(180, 54)
        Me.두번째색상표시.Name = "두번째색상표시"
        Me.두번째색상표시.Size = New System.Drawing.Size(35, 25)
        Me.두번째색상표시.TabIndex = 12
        '
        '첫번째색상표시
        '
        Me.첫번째색상표시.Location = New System.Drawing.Point(180, 23)
        Me.첫번째색상표시.Name = "첫번째색상표시"
        Me.첫번째색상표시.Size = New System.Drawing.Size(35, 25)
        Me.첫번째색상표시.TabIndex = 11
        '
        '외곽선색상버튼
        '
        Me.외곽선색상버튼.Location = New System.Drawing.Point(17, 114)
        Me.외곽선색상버튼.Name = "외곽선색상버튼"
        Me.외곽선색상버튼.Size = New System.Drawing.Size(157, 25)
        Me.외곽선색상버튼.TabIndex = 3
        Me.외곽선색상버튼.Text = "외곽선 색상"
        Me.외곽선색상버튼.UseVisualStyleBackColor = True
        '
        '세번째색상버튼
        '
        Me.세번째색상버튼.Location = New System.Drawing.Point(17, 84)
        Me.세번째색상버튼.Name = "세번째색상버튼"
        Me.세번째색상버튼.Size = New System.Drawing.Size(157, 25)
        Me.세번째색상버튼.TabIndex = 2
        Me.세번째색상버튼.Text = "세번째 색상"
        Me.세번째색상버튼.UseVisualStyleBackColor = True
        '
        '두번째색상버튼
        '
        Me.두번째색상버튼.Location = New System.Drawing.Point(17, 54)
        Me.두번째색상버튼.Name = "두번째색상버튼"
        Me.두번째색상버튼.Size = New System.Drawing.Size(157, 25)
        Me.두번째색상버튼.TabIndex = 1
        Me.두번째색상버튼.Text = "두번째 색상"
        Me.두번째색상버튼.UseVisualStyleBackColor = True
        '
        '첫번째색상버튼
        '
        Me.첫번째색상버튼.Location = New System.Drawing.Point(17, 23)
        Me.첫번째색상버튼.Name = "첫번째색상버튼"
        Me.첫번째색상버튼.Size = New System.Drawing.Size(157, 25)
        Me.첫번째색상버튼.TabIndex = 0
        Me.첫번째색상버튼.Text = "첫번째 색상"
        Me.첫번째색상버튼.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.투명도업다운)
        Me.GroupBox7.Controls.Add(Me.자막투명도표시)
        Me.GroupBox7.Controls.Add(Me.BRadio)
        Me.GroupBox7.Controls.Add(Me.OGRadio)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 472)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(280, 87)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "경계 스타일 / 자막 투명도"
        '
        '투명도업다운
        '
        Me.투명도업다운.Location = New System.Drawing.Point(147, 51)
        Me.투명도업다운.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.투명도업다운.Name = "투명도업다운"
        Me.투명도업다운.Size = New System.Drawing.Size(86, 21)
        Me.투명도업다운.TabIndex = 4
        '
        '자막투명도표시
        '
        Me.자막투명도표시.AutoSize = True
        Me.자막투명도표시.Location = New System.Drawing.Point(17, 55)
        Me.자막투명도표시.Name = "자막투명도표시"
        Me.자막투명도표시.Size = New System.Drawing.Size(104, 12)
        Me.자막투명도표시.TabIndex = 3
        Me.자막투명도표시.Text = "투명도 ( 0 ~ 255 )"
        '
        'BRadio
        '
        Me.BRadio.AutoSize = True
        Me.BRadio.Location = New System.Drawing.Point(147, 25)
        Me.BRadio.Name = "BRadio"
        Me.BRadio.Size = New System.Drawing.Size(83, 16)
        Me.BRadio.TabIndex = 1
        Me.BRadio.TabStop = True
        Me.BRadio.Text = "불투명박스"
        Me.BRadio.UseVisualStyleBackColor = True
        '
        'OGRadio
        '
        Me.OGRadio.AutoSize = True
        Me.OGRadio.Location = New System.Drawing.Point(19, 25)
        Me.OGRadio.Name = "OGRadio"
        Me.OGRadio.Size = New System.Drawing.Size(109, 16)
        Me.OGRadio.TabIndex = 0
        Me.OGRadio.TabStop = True
        Me.OGRadio.Text = "외곽선 + 그림자"
        Me.OGRadio.UseVisualStyleBackColor = True
        '
        '시작버튼
        '
        Me.시작버튼.Location = New System.Drawing.Point(306, 572)
        Me.시작버튼.Name = "시작버튼"
        Me.시작버튼.Size = New System.Drawing.Size(121, 30)
        Me.시작버튼.TabIndex = 8
        Me.시작버튼.Text = "변환 시작"
        Me.시작버튼.UseVisualStyleBackColor = True
        '
        '닫기버튼
        '
        Me.닫기버튼.Location = New System.Drawing.Point(433, 572)
        Me.닫기버튼.Name = "닫기버튼"
        Me.닫기버튼.Size = New System.Drawing.Size(71, 30)
        Me.닫기버튼.TabIndex = 9
        Me.닫기버튼.Text = "닫기"
        Me.닫기버튼.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.자막설정결과)
        Me.GroupBox8.Controls.Add(Me.Alignment변수)
        Me.GroupBox8.Controls.Add(Me.Encoding변수)
        Me.GroupBox8.Controls.Add(Me.BorderStyle변수)
        Me.GroupBox8.Location = New System.Drawing.Point(595, 92)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(229, 199)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "부옵션"
        Me.GroupBox8.Visible = False
        '
        '자막설정결과
        '
        Me.자막설정결과.Location = New System.Drawing.Point(20, 125)
        Me.자막설정결과.Name = "자막설정결과"
        Me.자막설정결과.ReadOnly = True
        Me.자막설정결과.Size = New System.Drawing.Size(188, 21)
        Me.자막설정결과.TabIndex = 3
        '
        'Alignment변수
        '
        Me.Alignment변수.Location = New System.Drawing.Point(20, 89)
        Me.Alignment변수.Name = "Alignment변수"
        Me.Alignment변수.ReadOnly = True
        Me.Alignment변수.Size = New System.Drawing.Size(188, 21)
        Me.Alignment변수.TabIndex = 2
        '
        'Encoding변수
        '
        Me.Encoding변수.Location = New System.Drawing.Point(19, 58)
        Me.Encoding변수.Name = "Encoding변수"
        Me.Encoding변수.ReadOnly = True
        Me.Encoding변수.Size = New System.Drawing.Size(188, 21)
        Me.Encoding변수.TabIndex = 1
        '
        'BorderStyle변수
        '
        Me.BorderStyle변수.Location = New System.Drawing.Point(19, 31)
        Me.BorderStyle변수.Name = "BorderStyle변수"
        Me.BorderStyle변수.ReadOnly = True
        Me.BorderStyle변수.Size = New System.Drawing.Size(188, 21)
        Me.BorderStyle변수.TabIndex = 0
        '
        '첫번째SSA스크립트
        '
        Me.첫번째SSA스크립트.AutoSize = True
        Me.첫번째SSA스크립트.Location = New System.Drawing.Point(593, 315)
        Me.첫번째SSA스크립트.Name = "첫번째SSA스크립트"
        Me.첫번째SSA스크립트.Size = New System.Drawing.Size(502, 72)
        Me.첫번째SSA스크립트.TabIndex = 11
        Me.첫번째SSA스크립트.Text = "[Script Info]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "; 이 파일은 키라라 인코더와 함께 배포하는 키라라 서브타이틀로 변환되었습니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "; 키라라 인코" & _
            "더는 http://downloads.example/에서 다운받으실 수 있습니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "; SSA 변환 엔진 제작: dorvonor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "; " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ScriptType: v4.00"
        Me.첫번째SSA스크립트.Visible = False
        '
        '두번째SSA스크립트
        '
        Me.두번째SSA스크립트.AutoSize = True
        Me.두번째SSA스크립트.Location = New System.Drawing.Point(593, 397)
        Me.두번째SSA스크립트.Name = "두번째SSA스크립트"
        Me.두번째SSA스크립트.Size = New System.Drawing.Size(1162, 36)
        Me.두번째SSA스크립트.TabIndex = 12
        Me.두번째SSA스크립트.Text = resources.GetString("두번째SSA스크립트.Text")
        Me.두번째SSA스크립트.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Sami(smi) 파일|*.smi"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "SubStation Alpha(ssa) 파일|*.ssa"
        '
        'InfoBTN
        '
        Me.InfoBTN.Location = New System.Drawing.Point(106, 572)
        Me.InfoBTN.Name = "InfoBTN"
        Me.InfoBTN.Size = New System.Drawing.Size(121, 30)
        Me.InfoBTN.TabIndex = 13
        Me.InfoBTN.Text = "프로그램 정보"
        Me.InfoBTN.UseVisualStyleBackColor = True
        '
        '기본값버튼
        '
        Me.기본값버튼.Location = New System.Drawing.Point(12, 572)
        Me.기본값버튼.Name = "기본값버튼"
        Me.기본값버튼.Size = New System.Drawing.Size(85, 30)
        Me.기본값버튼.TabIndex = 14
        Me.기본값버튼.Text = "기본값"
        Me.기본값버튼.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 618)
        Me.Controls.Add(Me.기본값버튼)
        Me.Controls.Add(Me.InfoBTN)
        Me.Controls.Add(Me.두번째SSA스크립트)
        Me.Controls.Add(Me.첫번째SSA스크립트)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.닫기버튼)
        Me.Controls.Add(Me.시작버튼)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.자막미리보기버튼)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SymeBex"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.MarginV변수2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarginR변수, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarginL변수, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarginV변수1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shadow변수, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Outline변수, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.투명도업다운, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Sabtn As System.Windows.Forms.Button
    Friend WithEvents SSA경로 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Opbtn As System.Windows.Forms.Button
    Friend WithEvents SMI경로 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents 폰트콤보 As System.Windows.Forms.ComboBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents 사이즈콤보 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 미리보기박스 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 기울임체크 As System.Windows.Forms.CheckBox
    Friend WithEvents 굵게체크 As System.Windows.Forms.CheckBox
    Friend WithEvents 자막미리보기버튼 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Encoding변수선택 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CTRadio As System.Windows.Forms.RadioButton
    Friend WithEvents LTRadio As System.Windows.Forms.RadioButton
    Friend WithEvents CBRadio As System.Windows.Forms.RadioButton
    Friend WithEvents LBRadio As System.Windows.Forms.RadioButton
    Friend WithEvents RMRadio As System.Windows.Forms.RadioButton
    Friend WithEvents CMRadio As System.Windows.Forms.RadioButton
    Friend WithEvents LMRadio As System.Windows.Forms.RadioButton
    Friend WithEvents RTRadio As System.Windows.Forms.RadioButton
    Friend WithEvents RBRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Outline변수 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MarginL변수 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MarginV변수1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Shadow변수 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MarginV변수2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MarginR변수 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents 첫번째색상버튼 As System.Windows.Forms.Button
    Friend WithEvents 외곽선색상버튼 As System.Windows.Forms.Button
    Friend WithEvents 세번째색상버튼 As System.Windows.Forms.Button
    Friend WithEvents 두번째색상버튼 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents 자막투명도표시 As System.Windows.Forms.Label
    Friend WithEvents BRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OGRadio As System.Windows.Forms.RadioButton
    Friend WithEvents 외곽선색상표시 As System.Windows.Forms.Panel
    Friend WithEvents 세번째색상표시 As System.Windows.Forms.Panel
    Friend WithEvents 두번째색상표시 As System.Windows.Forms.Panel
    Friend WithEvents 첫번째색상표시 As System.Windows.Forms.Panel
    Friend WithEvents 시작버튼 As System.Windows.Forms.Button
    Friend WithEvents 닫기버튼 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorDialog2 As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorDialog3 As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorDialog4 As System.Windows.Forms.ColorDialog
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents BorderStyle변수 As System.Windows.Forms.TextBox
    Friend WithEvents 투명도업다운 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Encoding변수 As System.Windows.Forms.TextBox
    Friend WithEvents Alignment변수 As System.Windows.Forms.TextBox
    Friend WithEvents 자막설정결과 As System.Windows.Forms.TextBox
    Friend WithEvents 첫번째SSA스크립트 As System.Windows.Forms.Label
    Friend WithEvents 두번째SSA스크립트 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents InfoBTN As System.Windows.Forms.Button
    Friend WithEvents 기본값버튼 As System.Windows.Forms.Button
End Class
