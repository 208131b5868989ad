Imports System.Net

Public Class SettingsTests

    <Fact>
    Public Sub CompletingTheSettingsWritesThemAndReturnsHome()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Start(folder)
        Try
            form.設定ボタン.PerformClick()
            Assert.True(form.設定画面.Visible)
            form.画像選択肢2.Checked = True
            form.画像ファイルパス.Text = Picture(folder, "back.png")
            form.可視選択肢1.Checked = True
            form.設定完了ボタン.PerformClick()
            ' The file is rewritten in this order: the background section with its flag and image
            ' path, then the show section with its flag.
            Assert.Equal({"[background]", "Enable=1", "image=" + form.画像ファイルパス.Text, "[show]", "Enable=1"}, File.ReadAllLines(Path.Combine(folder, "setting.ini")))
            Assert.True(form.ホーム画面.Visible)
            Assert.False(form.設定画面.Visible)
        Finally
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub AMissingImageIsRefusedAndCancelDropsTheChanges()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Start(folder)
        Try
            form.設定ボタン.PerformClick()
            form.画像選択肢2.Checked = True
            form.画像ファイルパス.Text = Path.Combine(folder, "none.png")
            form.可視選択肢1.Checked = True
            ' Completing with a missing image path opens one message, answered OK, and leaves the
            ' settings screen open.
            Dim messages As List(Of String) = Answering(DialogResult.OK, AddressOf form.設定完了ボタン.PerformClick)
            Assert.Equal({"画像ファイルが存在しません。" + vbNewLine + "正しいパスを指定してください。"}, messages)
            Assert.True(form.設定画面.Visible)
            ' The file still holds the defaults written at start, so nothing from the refused
            ' attempt was saved.
            Assert.Contains("Enable=0", File.ReadAllLines(Path.Combine(folder, "setting.ini")))

            ' Cancel brings back the first option of each pair, as stored, and returns home.
            form.キャンセルボタン.PerformClick()
            Assert.True(form.画像選択肢1.Checked)
            Assert.True(form.可視選択肢2.Checked)
            Assert.True(form.ホーム画面.Visible)
        Finally
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub OnlyImageFilesCanBeDroppedAsTheBackground()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Start(folder)
        Try
            form.設定ボタン.PerformClick()
            form.画像選択肢2.Checked = True
            Dim text As String = Path.Combine(folder, "notes.txt")
            File.WriteAllText(text, "")
            ' A text file dropped on the path box is ignored, and the box stays empty.
            Handle(form, "画像ファイルパス_DragDrop", form.画像ファイルパス, Drop(text))
            Assert.Equal("", form.画像ファイルパス.Text)
            Dim image As String = Picture(folder, "back.jpeg")
            ' A .jpeg picture is taken, and its full path fills the box.
            Handle(form, "画像ファイルパス_DragDrop", form.画像ファイルパス, Drop(image))
            Assert.Equal(image, form.画像ファイルパス.Text)
        Finally
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub EditingTheProfileWaitsForTheEditorOfTheFile()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Start(folder)
        ' EDITOR is set to a sed command that edits the profile in place, so no editor window is
        ' needed.
        Environment.SetEnvironmentVariable("EDITOR", "sed -i s/Title=MP3/Title=Edited/")
        Try
            form.設定ボタン.PerformClick()
            ' The click returns only after the editor's process ends, so the file can be read at
            ' once.
            form.プロファイル編集ボタン.PerformClick()
            ' sed changed only the MP3 title; the rest of the line is kept.
            Assert.Contains("Title=Edited (音声のみ)", File.ReadAllLines(Path.Combine(folder, "Transcoding.ini")))
            ' The panel shown while editing is hidden again once the editor is done.
            Assert.False(form.編集中パネル1.Visible)
        Finally
            Environment.SetEnvironmentVariable("EDITOR", Nothing)
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub TheUpdateCheckFindsTheSameVersionOrReportsItsFailure()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Start(folder)
        ' Kept so the finally block can restore the process-wide default proxy.
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        Try
            form.設定ボタン.PerformClick()
            ' Through the normal proxy, the check opens no dialog and reports no newer version.
            Assert.Empty(Answering(DialogResult.OK, AddressOf form.アップデートボタン.PerformClick))
            Assert.Equal("アップデートはありませんでした。", form.アップデートラベル.Text)

            ' The check is sent through a proxy on port 9 of this machine and is expected to fail.
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
            ' Enabled again so the second click runs the check anew.
            form.アップデートボタン.Enabled = True
            Dim messages As List(Of String) = Answering(DialogResult.OK, AddressOf form.アップデートボタン.PerformClick)
            Assert.Single(messages)
            ' The failure gives a single dialog whose text ends with the advice to check the
            ' firewall.
            Assert.EndsWith("ファイアウォールの設定をご確認ください。", messages(0))
            Assert.Equal("確認に失敗しました。", form.アップデートラベル.Text)
        Finally
            WebRequest.DefaultWebProxy = proxy
            Finish(form)
        End Try
    End Sub

End Class
