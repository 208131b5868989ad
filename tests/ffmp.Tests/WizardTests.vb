''' <summary>
''' Walks Form1's wizard through its buttons, tab labels and drop handlers, checking which panel
''' shows, whether 次へ and 戻る are enabled, and the step number 現在位置. Dialogs are answered through
''' Answering, which returns their texts so each test can check what was asked. Every test starts
''' from a fresh folder and ends with Finish, which closes the form even when it would ask first.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub TheVersionDialogShowsTheProgramsVersion()
        Dim form As Form1 = Start(NewFolder())
        Try
            Dim dialogs As List(Of String) = Answering(DialogResult.OK, AddressOf form.バージョン情報ボタン.PerformClick)
            ' Answering joins the dialog's control texts with spaces, giving the name, the version
            ' line and the button's OK.
            Assert.Equal({"ffmpいーじー Version 3.0.0 OK"}, dialogs)
        Finally
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub TheSourceStepListsEachFileOnceAndNeedsOneToGoOn()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Start(folder)
        Try
            form.次へボタン.PerformClick()
            Assert.True(form.変換元指定画面.Visible)
            ' The source step starts empty, and 次へ stays off until a file is listed.
            Assert.False(form.次へボタン.Enabled)
            Dim a As String = Path.Combine(folder, "a.avi"), b As String = Path.Combine(folder, "b.avi")
            File.WriteAllText(a, "")
            File.WriteAllText(b, "")
            ' Dropping a, b, a and a missing path together leaves b then a: each path is listed
            ' once, and paths with no file are skipped.
            Handle(form, "変換動画リスト_DragDrop", form.変換動画リスト, Drop(a, b, a, Path.Combine(folder, "missing.avi")))
            Assert.Equal({b, a}, form.変換動画リスト.Items.Cast(Of String)())
            Assert.True(form.次へボタン.Enabled)

            For Each item As String In {b, a}
                form.変換動画リスト.SelectedItem = item
                ' The Click handler is called directly because setting SelectedItem in code raises
                ' no Click event.
                Handle(form, "変換動画リスト_Click", form.変換動画リスト, EventArgs.Empty)
                form.変換元削除.PerformClick()
            Next
            Assert.Empty(form.変換動画リスト.Items)
            Assert.False(form.次へボタン.Enabled)
            ' With the list empty, both 次へ and the delete button are off again.
            Assert.False(form.変換元削除.Enabled)
        Finally
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub TheDestinationStepWarnsOfAMissingFolderAndCreatesItByTheColonRule()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Start(folder)
        Try
            ToTheDestination(form, MakeVideo(Path.Combine(folder, "a.avi")))
            Assert.True(form.保存先指定画面.Visible)
            Assert.False(form.次へボタン.Enabled)

            Dim missing As String = Path.Combine(folder, "out")
            form.保存先パス.Text = missing
            ' Typing a folder that does not exist shows the warning and the create button, and
            ' keeps 次へ off.
            Assert.True(form.保存先警告.Visible)
            Assert.True(form.フォルダ作成ボタン.Visible)
            Assert.False(form.次へボタン.Enabled)
            ' Neither the plain missing path nor a lone colon is accepted: each gives only the
            ' format message, and nothing is created.
            For Each typed As String In {missing, ":"}
                form.保存先パス.Text = typed
                Assert.Equal({"パスの書式が正しくありません。"}, Answering(DialogResult.OK, AddressOf form.フォルダ作成ボタン.PerformClick))
            Next
            Assert.False(Directory.Exists(missing))

            ' A path with a colon after a name is accepted: one dialog is shown, the folder is
            ' made under that exact name, and the warning goes.
            form.保存先パス.Text = missing + ":new"
            Assert.Single(Answering(DialogResult.OK, AddressOf form.フォルダ作成ボタン.PerformClick))
            Assert.True(Directory.Exists(missing + ":new"))
            Assert.False(form.保存先警告.Visible)
            Assert.True(form.次へボタン.Enabled)

            form.保存先パス.Text = missing
            ' A folder dropped on the box replaces the typed text and, because it exists, clears
            ' the warning.
            Handle(form, "保存先パス_DragDrop", form.保存先パス, Drop(folder))
            Assert.Equal(folder, form.保存先パス.Text)
            Assert.False(form.保存先警告.Visible)
            Assert.True(form.次へボタン.Enabled)
        Finally
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub NextBackAndTheTabLabelsMoveBetweenTheSteps()
        Dim folder As String = NewFolder()
        Dim form As Form1 = Start(folder)
        Try
            ToTheDestination(form, MakeVideo(Path.Combine(folder, "a.avi")))
            form.保存先パス.Text = folder
            form.次へボタン.PerformClick()
            Assert.True(form.変換方法指定画面.Visible)
            Assert.False(form.次へボタン.Enabled)
            form.プロファイルリスト.SelectedIndex = 0
            Assert.True(form.次へボタン.Enabled)
            form.次へボタン.PerformClick()
            Assert.True(form.開始確認画面.Visible)
            ' 現在位置 counts the steps from 1 at the source step to 4 at the start check.
            Assert.Equal(4, form.現在位置)

            form.戻るボタン.PerformClick()
            Assert.True(form.変換方法指定画面.Visible)
            Assert.Equal(3, form.現在位置)
            form.戻るボタン.PerformClick()
            Assert.True(form.保存先指定画面.Visible)
            Assert.False(form.変換方法指定画面.Visible)

            Handle(form, "変換元の指定_Click", form.変換元の指定タブ, EventArgs.Empty)
            Assert.True(form.変換元指定画面.Visible)
            ' Clicking a tab label jumps straight to its step, and at the first step 戻る is off.
            Assert.False(form.戻るボタン.Enabled)
            Assert.Equal(1, form.現在位置)
            Handle(form, "開始の確認_Click", form.開始の確認, EventArgs.Empty)
            Assert.True(form.開始確認画面.Visible)
            ' The active step's tab label carries the アクティブタブ image as the same object.
            Assert.Same(form.アクティブタブ, form.開始の確認タブ.Image)
            Assert.Equal(4, form.現在位置)
        Finally
            Finish(form)
        End Try
    End Sub

    <Fact>
    Public Sub CancelAndClosingAskBeforeQuitting()
        Dim form As Form1 = Start(NewFolder())
        Try
            Assert.Equal({"変換は完了していませんが、終了しますか？"}, Answering(DialogResult.No, AddressOf form.キャンセルボタン.PerformClick))
            ' Closing asks the same question as cancel, and answering No keeps the form open and
            ' not disposed.
            Assert.Equal({"変換は完了していませんが、終了しますか？"}, Answering(DialogResult.No, AddressOf form.Close))
            Assert.True(form.Visible)
            Assert.False(form.IsDisposed)
        Finally
            Finish(form)
        End Try
    End Sub

End Class
