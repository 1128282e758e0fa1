''' <summary>
''' Collects the files to link; the caller reads ListBoxFilenames after OK.
''' </summary>
Public Class multiopen

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "txt files (*.csv)|*.csv|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ListBoxFilenames.Items.AddRange(OpenFileDialog1.FileNames)
        End If
    End Sub

End Class
