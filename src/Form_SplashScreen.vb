' A splash form whose labels are filled from the application's assembly info when it loads; its
' two click handlers do nothing.
Partial Public Class Form_SplashScreen
    Private Sub Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Version.Click

    End Sub

    ''' <summary>
    ''' The {0} and {1} in the Version label's design-time text receive the major and minor version
    ''' numbers.
    ''' </summary>
    Private Sub Form_SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 実行時にバージョン情報を設定します。

        ' 実行時に著作権情報を設定します。
        Me.Version.Text = System.String.Format(Me.Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Me.Copyright.Text = My.Application.Info.Copyright


    End Sub

    Private Sub Copyright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copyright.Click

    End Sub

End Class
