''' <summary>
''' Form that fills LBver from the My.Settings.版本 setting when it loads and closes itself when
''' ButtonOK is clicked.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        LBver.Text = My.Settings.版本
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class
