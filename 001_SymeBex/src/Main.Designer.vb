<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.SMI시간변수 = New System.Windows.Forms.TextBox
        Me.남은초SMI = New System.Windows.Forms.TextBox
        Me.이전시간표시 = New System.Windows.Forms.TextBox
        Me.SMI경과시간표시 = New System.Windows.Forms.TextBox
        Me.SSA컬러표시 = New System.Windows.Forms.TextBox
        Me.smi컬러표시 = New System.Windows.Forms.TextBox
        Me.lblColor = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 396)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 39)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SMI시간변수
        '
        Me.SMI시간변수.Location = New System.Drawing.Point(12, 12)
        Me.SMI시간변수.Name = "SMI시간변수"
        Me.SMI시간변수.Size = New System.Drawing.Size(100, 21)
        Me.SMI시간변수.TabIndex = 2
        '
        '남은초SMI
        '
        Me.남은초SMI.Location = New System.Drawing.Point(12, 39)
        Me.남은초SMI.Name = "남은초SMI"
        Me.남은초SMI.Size = New System.Drawing.Size(100, 21)
        Me.남은초SMI.TabIndex = 3
        '
        '이전시간표시
        '
        Me.이전시간표시.Location = New System.Drawing.Point(12, 66)
        Me.이전시간표시.MaxLength = 11
        Me.이전시간표시.Name = "이전시간표시"
        Me.이전시간표시.Size = New System.Drawing.Size(100, 21)
        Me.이전시간표시.TabIndex = 4
        '
        'SMI경과시간표시
        '
        Me.SMI경과시간표시.Location = New System.Drawing.Point(12, 93)
        Me.SMI경과시간표시.MaxLength = 11
        Me.SMI경과시간표시.Name = "SMI경과시간표시"
        Me.SMI경과시간표시.Size = New System.Drawing.Size(100, 21)
        Me.SMI경과시간표시.TabIndex = 5
        '
        'SSA컬러표시
        '
        Me.SSA컬러표시.Location = New System.Drawing.Point(214, 66)
        Me.SSA컬러표시.Name = "SSA컬러표시"
        Me.SSA컬러표시.Size = New System.Drawing.Size(100, 21)
        Me.SSA컬러표시.TabIndex = 6
        '
        'smi컬러표시
        '
        Me.smi컬러표시.Location = New System.Drawing.Point(214, 93)
        Me.smi컬러표시.Name = "smi컬러표시"
        Me.smi컬러표시.Size = New System.Drawing.Size(100, 21)
        Me.smi컬러표시.TabIndex = 7
        '
        'lblColor
        '
        Me.lblColor.Location = New System.Drawing.Point(123, 93)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(77, 21)
        Me.lblColor.TabIndex = 10
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(123, 396)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(114, 39)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(266, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 12)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "SMI -> SSA 변환중... 잠시만 기다리세요."
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 132)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.smi컬러표시)
        Me.Controls.Add(Me.SSA컬러표시)
        Me.Controls.Add(Me.SMI경과시간표시)
        Me.Controls.Add(Me.이전시간표시)
        Me.Controls.Add(Me.남은초SMI)
        Me.Controls.Add(Me.SMI시간변수)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.ShowInTaskbar = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SymeBex 변환 로그"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SMI시간변수 As System.Windows.Forms.TextBox
    Friend WithEvents 남은초SMI As System.Windows.Forms.TextBox
    Friend WithEvents 이전시간표시 As System.Windows.Forms.TextBox
    Friend WithEvents SMI경과시간표시 As System.Windows.Forms.TextBox
    Friend WithEvents SSA컬러표시 As System.Windows.Forms.TextBox
    Friend WithEvents smi컬러표시 As System.Windows.Forms.TextBox
    Friend WithEvents lblColor As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
