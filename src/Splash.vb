''' <summary>
''' Shows the program's version as its assembly's first three version numbers, and repaints the
''' loading message on each change so every step appears while start-up still runs.
''' </summary>
Public Class Splash

    'アップデートの確認ではドットを除いて数値として比較します
    Public 現在バージョン As String = GetType(Splash).Assembly.GetName().Version.ToString(3)

    Private Sub Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label3.Text = "Version " + 現在バージョン
    End Sub

    '起動中のメッセージは Form1_Load が待つ間に書かれるので、すぐに描画します
    Private Sub Label2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.TextChanged
        Me.Label2.Refresh()
    End Sub

End Class
