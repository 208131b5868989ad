Public Class Splash

    'アップデートの確認ではドットを除いて数値として比較します
    Public 現在バージョン As String = GetType(Splash).Assembly.GetName().Version.ToString(3)

    Private Sub Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label3.Text = "Version " + 現在バージョン
    End Sub

End Class
