<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Info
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.프로그램이름 = New System.Windows.Forms.Label()
        Me.확인버튼 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '프로그램이름
        '
        Me.프로그램이름.AutoSize = True
        Me.프로그램이름.Location = New System.Drawing.Point(20, 20)
        Me.프로그램이름.Name = "프로그램이름"
        Me.프로그램이름.Size = New System.Drawing.Size(100, 12)
        Me.프로그램이름.TabIndex = 0
        '
        '확인버튼
        '
        Me.확인버튼.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.확인버튼.Location = New System.Drawing.Point(180, 50)
        Me.확인버튼.Name = "확인버튼"
        Me.확인버튼.Size = New System.Drawing.Size(75, 25)
        Me.확인버튼.TabIndex = 1
        Me.확인버튼.Text = "확인"
        Me.확인버튼.UseVisualStyleBackColor = True
        '
        'Info
        '
        Me.AcceptButton = Me.확인버튼
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 88)
        Me.Controls.Add(Me.확인버튼)
        Me.Controls.Add(Me.프로그램이름)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Info"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "프로그램 정보"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 프로그램이름 As System.Windows.Forms.Label
    Friend WithEvents 확인버튼 As System.Windows.Forms.Button

End Class
