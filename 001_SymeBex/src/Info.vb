Public Class Info
    ''' <summary>
    ''' Shows the program's name and four-part version, as MainForm's title does.
    ''' </summary>
    Private Sub Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        프로그램이름.Text = "SymeBex v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
    End Sub
End Class
