''' <summary>
''' Shows the version text held by the default Splash form, and closes when its close button is
''' pressed.
''' </summary>
Public Class Version

    Private Sub Version_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label2.Text = "Version " + Splash.現在バージョン
    End Sub

    Private Sub 閉じるボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じるボタン.Click
        Me.Close()
    End Sub

End Class
