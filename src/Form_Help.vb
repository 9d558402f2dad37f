''' <summary>
''' Help window that Form_Test opens. ComboBox1 chooses the page: 0 is the general page and 1 to 7
''' are the seven test rows of Form_Test, titled by the Test_RowN resources. The page texts are the
''' Help_PageN resource strings of the current UI culture.
''' </summary>
Public Class Form_Help

    Private Sub Form_Help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.ResourceManager.GetString("Help_Title")

        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(My.Resources.ResourceManager.GetString("Help_General"))
        For Each row As String In New String() {My.Resources.Test_Row1, My.Resources.Test_Row2, My.Resources.Test_Row3,
                                                My.Resources.Test_Row4, My.Resources.Test_Row5, My.Resources.Test_Row6,
                                                My.Resources.Test_Row7}
            ' Row titles may hold line breaks for the grid; the list shows them on one line.
            ComboBox1.Items.Add(Replace(row, vbCrLf, " ").Trim())
        Next
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        TextBox1.Text = My.Resources.ResourceManager.GetString("Help_Page" & ComboBox1.SelectedIndex)
    End Sub
End Class
