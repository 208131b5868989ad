''' <summary>
''' Runs Form1's whole wizard on clips made by ffmpeg and checks what the conversion leaves behind:
''' the output files the chosen profile names, the log, the progress bar, the background and the
''' shutdown request. ToTheStart goes on from ToTheDestination's two clicks, so the files are
''' dropped before the folder and profile are set. Each test works in its own new folder and always
''' closes the form through Finish.
''' </summary>
Public Class ConversionTests

    'Takes the wizard to 開始の確認 with the files dropped, the folder typed and the profile chosen.
    Private Shared Sub ToTheStart(ByVal form As Form1, ByVal files As String(), ByVal output As String, ByVal profile As Integer)
        ToTheDestination(form, files)
        form.保存先パス.Text = output
        form.次へボタン.PerformClick()
        ' Indexes follow the profile list's order, so 2 picks the MP4 with a thumbnail and 1 picks
        ' the MP3.
        form.プロファイルリスト.SelectedIndex = profile
        form.次へボタン.PerformClick()
    End Sub

    <Fact>
    Public Sub TwoFilesRunBothCommandsOfTheProfileThenShutDown()
        Dim folder As String = NewFolder(), output As String = Path.Combine(folder, "out")
        Directory.CreateDirectory(output)
        Dim background As String = Picture(folder, "back.png")
        Dim shutdownLog As String = Path.Combine(folder, "shutdown.log")
        ' The test reads back from this file the shutdown command that the form issued.
        Environment.SetEnvironmentVariable("SHUTDOWN_LOG", shutdownLog)
        Dim form As Form1 = Start(folder)
        Try
            form.画像選択肢2.Checked = True
            form.画像ファイルパス.Text = background
            ToTheStart(form, {MakeVideo(Path.Combine(folder, "first clip.avi")), MakeVideo(Path.Combine(folder, "second.avi"))}, output, 2)
            ' With this box checked, each output is named after its input plus _enc, as asserted
            ' below.
            form.ファイル名変更チェック.Checked = True
            form.終了チェック.Checked = True
            'The form goes on answering (here a timer's ticks) while the commands run.
            Dim ticksWhileConverting As Integer = 0
            Using timer As New Timer With {.Interval = 50}
                ' A forms timer ticks only while messages are processed, so a count above zero
                ' after the synchronous click shows the form pumped them during conversion.
                AddHandler timer.Tick, Sub() ticksWhileConverting += 1
                timer.Start()
                form.次へボタン.PerformClick()
            End Using
            Assert.NotEqual(0, ticksWhileConverting)

            For Each name As String In {"first clip_enc", "second_enc"}
                Assert.Equal(0, Run("ffprobe", "-v error """ + Path.Combine(output, name + ".mp4") + """"))
                Assert.True(File.Exists(Path.Combine(output, name + ".jpg")))
            Next
            Assert.Equal("全処理が終了しました。", form.処理ログ.Items(form.処理ログ.Items.Count - 1))
            Assert.Contains("2ファイル目の2番目のコマンドを実行中", form.処理ログ.Items.Cast(Of String)())
            ' The bar moves one step per file, so two files leave it at 2.
            Assert.Equal(2, form.処理状態プログレスバー.Value)
            ' 64 is the width of the picture that Picture makes, so the chosen background is the
            ' one shown.
            Assert.Equal(64, form.エンコード中背景.BackgroundImage.Width)
            Assert.True(form.終了ボタン.Visible)
            Assert.Equal({"SHUTDOWN.exe -s -f -t 0"}, File.ReadAllLines(shutdownLog))
        Finally
            Environment.SetEnvironmentVariable("SHUTDOWN_LOG", Nothing)
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub WithoutTheEncSuffixTheOutputKeepsTheInputsName()
        Dim folder As String = NewFolder(), output As String = Path.Combine(folder, "out")
        Directory.CreateDirectory(output)
        Dim form As Form1 = Start(folder)
        Try
            form.可視選択肢1.Checked = True
            ToTheStart(form, {MakeVideo(Path.Combine(folder, "clip.avi"))}, output, 1)
            form.次へボタン.PerformClick()
            ' The only file left has the input's name and the MP3 extension, with no _enc suffix.
            Assert.Equal({Path.Combine(output, "clip.mp3")}, Directory.GetFiles(output))
            Assert.Equal("全処理が終了しました。", form.処理ログ.Items(form.処理ログ.Items.Count - 1))
        Finally
            Finish(form)
        End Try
    End Sub

End Class
