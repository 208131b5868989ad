''' <summary>
''' Checks what Form1 does with setting.ini and Transcoding.ini while it loads: it writes defaults,
''' copies the built-in profile, repairs bad values and reports each step on the splash screen.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartWritesDefaultSettingsAndCopiesTheDefaultProfile()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Start(folder)
        Try
            ' A folder without settings gets both sections with their flags at 0 and an empty
            ' image path.
            Assert.Equal({"[background]", "Enable=0", "image=", "[show]", "Enable=0"}, File.ReadAllLines(Path.Combine(folder, "setting.ini")))
            ' The message is read from the default Splash form's second label.
            Assert.Contains("初期プロファイルをコピーします。", Global.ffmpいーじー.My.MyProject.Forms.Splash.Label2.Text)
            Assert.Equal(Global.ffmpいーじー.My.Resources.Transcoding, File.ReadAllText(Path.Combine(folder, "Transcoding.ini")))
            Assert.Equal({"MP4 (H.264 + AAC)", "MP3 (音声のみ)", "MP4 (H.264 + AAC) とサムネイル画像 (JPEG)", "WebM (VP9 + Opus)"}, form.プロファイルリスト.Items.Cast(Of String)())
            Assert.True(form.ホーム画面.Visible)
            Assert.True(form.画像選択肢1.Checked)
            Assert.True(form.可視選択肢2.Checked)
        Finally
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub InvalidSettingsAreRepairedAtStart()
        Dim folder As String = NewFolder()
        ' An empty flag, a missing picture and an out-of-range flag of 7 are all reset to the
        ' defaults.
        File.WriteAllText(Path.Combine(folder, "setting.ini"), "[background]" & vbCrLf & "Enable=" & vbCrLf & "image=/no/such/picture.png" & vbCrLf & "[show]" & vbCrLf & "Enable=7" & vbCrLf)
        File.WriteAllText(Path.Combine(folder, "Transcoding.ini"), "[Item0]" & vbCrLf & "Title=Own" & vbCrLf)
        Dim form As Form1 = Start(folder)
        Try
            Assert.Equal({"[background]", "Enable=0", "image=", "[show]", "Enable=0"}, File.ReadAllLines(Path.Combine(folder, "setting.ini")))
            Assert.Contains("設定を書き換えます。", Global.ffmpいーじー.My.MyProject.Forms.Splash.Label2.Text)
            Assert.True(form.画像選択肢1.Checked)
            Assert.Equal("", form.画像ファイルパス.Text)
            ' An existing profile file is kept as it is: its one title is the only list entry.
            Assert.Equal({"Own"}, form.プロファイルリスト.Items.Cast(Of String)())
        Finally
            Finish(form)
        End Try
    End Sub

End Class
