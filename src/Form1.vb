Imports System.IO

Public Class Form1


    '要素を一度削除
    'そのあと、コレクションに追加する
    Private Sub AddItem(ByVal Control As ListBox, ByVal Item As Object)

        'エントリに入っている項目を削除
        Dim index As Integer = Control.Items.IndexOf(Item)
        ' Any entry equal to Item is removed wherever it sits, and IndexOf is checked again after
        ' each removal until none remain, so the item ends up once, at the end: adding b to [a, b,
        ' c] gives [a, c, b].
        Do While (index >= 0)
            Control.Items.RemoveAt(index)
            index = Control.Items.IndexOf(Item)
        Loop

        ' 要素を追加
        Control.Items.Add(Item)

    End Sub

#Region "Declare関連"

    ''' <summary>
    ''' Win32 profile functions in their ANSI form, used by INI読み込み and INI書き込み to read and write
    ''' key=value pairs under [section] headers in the settings and profile INI files.
    ''' </summary>
    Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefValue As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
#End Region

#Region "宣言部"

    ''' <summary>
    ''' Counter that no other code here reads or writes.
    ''' </summary>
    Public 回数 As Short = 0
    ''' <summary>
    ''' Set to True by the settings screen and reset by 全画面不可視; キャンセルボタン_Click uses it to choose
    ''' between quitting and discarding settings edits.
    ''' </summary>
    Public 特殊な画面 As Boolean = False '設定画面とアップデートの時だけTrue

    ''' <summary>
    ''' Result of the image-file and destination-folder dialogs.
    ''' </summary>
    Public Dialog_temp As DialogResult  '破壊力高い...
    ''' <summary>
    ''' Result of the multi-select source-file dialog.
    ''' </summary>
    Public Dialog_temp2 As DialogResult  '破壊力を持つ弟...

    ''' <summary>
    ''' Current wizard step, where 0 is home, 1 source, 2 destination, 3 method and 4 confirm; the
    ''' Next and Back handlers move it by one, and the tab click handlers set it directly so both
    ''' paths agree.
    ''' </summary>
    Public 現在位置 As Short = 0
    ''' <summary>
    ''' Becomes True once the user leaves the source step; after that, emptying the source list also
    ''' disables the later tabs.
    ''' </summary>
    Public 変換元通過 As Boolean = False
    ''' <summary>
    ''' Set only at the end of ApplicationCore; FormClosing uses it to skip the quit prompt and end
    ''' at once.
    ''' </summary>
    Public 完了フラグ As Boolean = False
    ''' <summary>
    ''' True only while ApplicationCore is running its conversion loop, so FormClosing can end the
    ''' process right away instead of returning into the wait loop.
    ''' </summary>
    Public 変換処理フラグ As Boolean = False

    Public 実行フラグ As Boolean = False

#End Region

#Region "パス関連"

    ''' <summary>
    ''' The folder of the running executable; the settings INI, the profile INI and cores\ffmpeg.exe
    ''' are all looked up relative to it.
    ''' </summary>
    Public 実行元パス As String = Application.StartupPath
    ''' <summary>
    ''' Field initializers run in declaration order, so 実行元パス is already set when these two paths
    ''' are built.
    ''' </summary>
    Public 設定ファイル As String = 実行元パス + "\setting.ini"
    Public 変換プロファイル As String = 実行元パス + "\Transcoding.ini"

#End Region
#Region "背景に変えましたが何か?"
    ''' <summary>
    ''' Tab background bitmaps: 全タブ非アクティブ sets every tab to 標準タブ, and the active tab is then given
    ''' アクティブタブ.
    ''' </summary>
    Public 標準タブ As Bitmap = My.Resources.Tab
    Public アクティブタブ As Bitmap = My.Resources.Tab_Active
#End Region

#Region "基本処理"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Blocks the UI thread for five seconds before any layout work; the form does not appear
        ' until Load returns.
        Threading.Thread.Sleep(5000)

        ' Sets the client window to 595 by 374 pixels.
        Me.Size = New System.Drawing.Size(695 - 100, 509 - 135)

        ' Moves the labels and panels into their tab and background containers at run time, so
        ' they draw inside those containers and their Location values below are relative to them.
        Me.ホームタブ.Controls.Add(Me.ホーム)
        Me.設定タブ.Controls.Add(Me.設定)
        Me.変換元の指定タブ.Controls.Add(Me.変換元の指定)
        Me.保存先の指定タブ.Controls.Add(Me.保存先の指定)
        Me.変換方法の指定タブ.Controls.Add(Me.変換方法の指定)
        Me.開始の確認タブ.Controls.Add(Me.開始の確認)
        Me.変換中タブ.Controls.Add(Me.変換中)
        Me.エンコード中背景.Controls.Add(Me.エンコード中見出し)
        Me.エンコード中背景.Controls.Add(Me.エンコード中説明)
        Me.エンコード中背景.Controls.Add(Me.処理状態)

        Me.背景1.Controls.Add(Me.画像類)
        Me.背景1.Controls.Add(Me.ボタン類)
        Me.背景1.Controls.Add(Me.設定画面)

        Me.画像類.Controls.Add(Me.ホーム画面)
        Me.画像類.Controls.Add(Me.変換元指定画面)
        Me.画像類.Controls.Add(Me.保存先指定画面)
        Me.画像類.Controls.Add(Me.変換方法指定画面)
        Me.画像類.Controls.Add(Me.開始確認画面)

        Me.編集中パネル1.Controls.Add(Me.編集中パネル2)
        Me.編集中パネル2.Controls.Add(Me.ステータスラベル)

        ' The step panels share x = 158 inside 画像類, so only visibility decides which one shows;
        ' the step tabs are placed 108 pixels apart, at x = 0, 108, 216, 324 and 432.
        Me.画像類.Location = New System.Drawing.Point(0, 0)
        Me.ホーム画面.Location = New System.Drawing.Point(158, 0)
        Me.ボタン類.Location = New System.Drawing.Point(0, 294)
        Me.エンコード中画面.Location = New System.Drawing.Point(0, 24)

        Me.設定.Location = New System.Drawing.Point(37, 2)
        Me.設定画面.Location = New System.Drawing.Point(0, 0)

        Me.変換元指定画面.Location = New System.Drawing.Point(158, 0)
        Me.変換元の指定タブ.Location = New System.Drawing.Point(0, 0)
        Me.変換元の指定.Location = New System.Drawing.Point(12, 2)

        Me.保存先指定画面.Location = New System.Drawing.Point(158, 0)
        Me.保存先の指定タブ.Location = New System.Drawing.Point(108, 0)
        Me.保存先の指定.Location = New System.Drawing.Point(12, 2)

        Me.変換方法指定画面.Location = New System.Drawing.Point(158, 0)
        Me.変換方法の指定タブ.Location = New System.Drawing.Point(216, 0)
        Me.変換方法の指定.Location = New System.Drawing.Point(8, 2)

        Me.開始確認画面.Location = New System.Drawing.Point(158, 0)
        Me.開始の確認タブ.Location = New System.Drawing.Point(324, 0)
        Me.開始の確認.Location = New System.Drawing.Point(19, 2)

        Me.変換中タブ.Location = New System.Drawing.Point(432, 0)
        Me.変換中.Location = New System.Drawing.Point(32, 2)

        ' Settings are read before the profiles, and both run before the form first appears;
        ' either can write status text to Splash.Label2 and sleep three seconds.
        Me.CenterToScreen()
        設定読み込み()

        プロファイル読み込み()
    End Sub

    ''' <summary>
    ''' Not finished: Yes ends the process at once if a conversion is running, or otherwise returns
    ''' without cancelling so the close goes ahead; No cancels the close. Finished: End exits
    ''' without asking.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        If 完了フラグ = False Then
            Dim text As String = "変換は完了していませんが、終了しますか？"
            '表示
            Dim result As DialogResult = MessageBox.Show(text, "確認", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            'yesか確認
            Select Case (result)
                Case DialogResult.Yes
                    If 変換処理フラグ = True Then End '変換の途中なら、待機を抜けずにそのまま終了する
                Case DialogResult.No
                    e.Cancel = True
            End Select
            Exit Sub
        End If
        If 完了フラグ = True Then
            End
        End If

    End Sub
#End Region

#Region "Click設定(ボタン)"
    ''' <summary>
    ''' 全画面不可視 resets 特殊な画面 to False, so setting it to True has to come after that call.
    ''' </summary>
    Private Sub 設定ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定ボタン.Click
        全画面不可視()
        全タブ非アクティブ()
        Me.設定画面.Visible = True
        Me.設定.Visible = True
        Me.設定タブ.Visible = True
        Me.設定タブ.Image = Me.アクティブタブ
        特殊な画面 = True
    End Sub

    Private Sub キャンセルボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キャンセルボタン.Click
        ' Always True, so the second Case matches when 特殊な画面 is True.
        Dim 設定か終了か As Boolean = True

        Select Case 特殊な画面
            Case False
                Dim text As String = "変換は完了していませんが、終了しますか？"
                '表示
                Dim result As DialogResult = MessageBox.Show(text, "確認", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                'yesか確認
                If result = DialogResult.Yes Then

                    '何もしないで終了が選択されているので終了します
                    End
                End If
            ' On the settings screen, cancel hides the busy panel and reloads the INI to throw
            ' away unsaved radio and path changes, then goes back home.
            Case 設定か終了か
                Me.編集中パネル1.Visible = False
                '特殊画面の内容を無かったことにします
                設定読み込み()
                特殊画面から復帰()
        End Select
    End Sub

    Private Sub バージョン情報ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ボタン.Click
        ' A new Version form is shown modally each time; this handler waits until it is closed.
        Dim ver As New Version
        ver.ShowDialog()
    End Sub

    Private Sub 画像ファイル参照_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 画像ファイル参照.Click
        Dialog_temp = OpenFileDialog1.ShowDialog()
        If Dialog_temp = DialogResult.OK Then
            画像ファイルパス.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Shows the busy panel and opens the profile INI in Notepad, with the path quoted so spaces
    ''' survive; the handler waits until Notepad exits.
    ''' </summary>
    Private Sub プロファイル編集ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles プロファイル編集ボタン.Click

        ステータスラベル.Text = "プロファイル編集中..."
        ステータスラベル.Refresh()
        ステータスラベル.Location = New System.Drawing.Point(65, 52)

        Me.編集中パネル1.Visible = True
        起動して終了まで待機("notepad.exe", """" + 変換プロファイル + """")
        Me.編集中パネル1.Visible = False

    End Sub

    ''' <summary>
    ''' Settings are saved and the home screen restored only when background mode 1 is chosen, or
    ''' mode 2 with an existing image file; otherwise the settings screen stays open with an error.
    ''' </summary>
    Private Sub 設定完了ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定完了ボタン.Click
        If 画像選択肢1.Checked = True Then
            設定書き込み()
            特殊画面から復帰()
        ElseIf 画像選択肢2.Checked = True Then
            If System.IO.File.Exists(Me.画像ファイルパス.Text) = True Then
                設定書き込み()
                特殊画面から復帰()
            Else
                MessageBox.Show("画像ファイルが存在しません。" + vbNewLine + "正しいパスを指定してください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Downloads the remote version string, strips the dots and compares it to the local one as
    ''' integers; for example "3.1.2" becomes 312. A higher remote number downloads and starts the
    ''' installer, then ends this process.
    ''' </summary>
    Private Sub アップデートボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles アップデートボタン.Click
        アップデートボタン.Enabled = False
        Dim cw As New System.Net.WebClient
        Dim remotever As String = Splash.現在バージョン
        ' Two slots hold the remote and local version numbers as text; CShort turns each into a
        ' number, and CInt converts them again for the comparison.
        Dim ver As String() = New String(1) {}

        Me.編集中パネル1.Visible = True
        With ステータスラベル
            .Location = New System.Drawing.Point(0, 52)
            .Text = "アップデートをチェック中です。"
            .Refresh()
        End With

        If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable = True Then

            ステータスラベル.Text = "ネットワーク接続 - 有効"
            ステータスラベル.Refresh()

            Try
                ' A download failure or a version string that will not convert to Short is caught
                ' below; the status message stays three seconds and the button is enabled again.
                remotever = cw.DownloadString("https://updates.example/version/ffmpeagy3.txt") 'バージョン情報リストをダウンロードする
                ver(0) = CShort(Replace(remotever, ".", ""))
                ステータスラベル.Text = "バージョン取得 -比較中"
                ステータスラベル.Refresh()
            Catch ex As Exception
                MessageBox.Show(If(ex.InnerException, ex).ToString + vbNewLine + vbNewLine + "ファイアウォールの設定をご確認ください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ステータスラベル.Text = "アップデートに失敗しました。"
                ステータスラベル.Refresh()

                Threading.Thread.Sleep(3000)
                アップデートラベル.Text = "確認に失敗しました。"
                アップデートラベル.Visible = True
                アップデートラベル.Refresh()
                Me.編集中パネル1.Visible = False
                アップデートボタン.Enabled = True
                Exit Sub
            End Try


            ' The local version goes through the same dot stripping, so both sides must use the
            ' same number of parts for the comparison to mean anything.
            ver(1) = CShort(Replace(Splash.現在バージョン, ".", ""))

            If CInt(ver(0)) > CInt(ver(1)) Then
                ステータスラベル.Text = "アップデートがありました。"
                ステータスラベル.Refresh()
                '新規バージョンがある時の処理を記述
                Dim DLfilename As String = My.Computer.FileSystem.SpecialDirectories.Temp + "\ffmpeagy.exe"
                Dim DLlink As String
                ' The download location is a second text file; an empty result stops here and no
                ' file is downloaded.
                DLlink = cw.DownloadString("https://updates.example/version/ffmpeagy3_downpass.txt")
                If DLlink = vbNullString Then
                    MessageBox.Show("ダウンロード元の取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cw.Dispose()
                    Exit Sub
                End If
                ' Saved as ffmpeagy.exe in the user's temp folder, overwriting any earlier copy,
                ' then started; End follows so the installer can replace the running program.
                cw.DownloadFile(DLlink, DLfilename)

                Dim pr As New Process()
                pr.StartInfo.FileName = DLfilename
                pr.Start()
                cw.Dispose()
                End
                Exit Sub
            Else
                ステータスラベル.Text = "アップデートはありません。"
                ステータスラベル.Refresh()
                ' When no update is found, the button stays disabled after the message.
                Threading.Thread.Sleep(3000)
                Me.編集中パネル1.Visible = False
                アップデートラベル.Text = "アップデートはありませんでした。"
                アップデートラベル.Visible = True
            End If
        Else
            ステータスラベル.Text = "ネットワークに接続できません。"
            ステータスラベル.Refresh()
            Threading.Thread.Sleep(3000)
            Me.編集中パネル1.Visible = False
            アップデートラベル.Text = "確認に失敗しました。"
            アップデートラベル.Visible = True
            アップデートラベル.Refresh()
            アップデートボタン.Enabled = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Every tab goes back to the inactive image first; each Case then shows the next step's panel
    ''' and marks its tab, and 現在位置 is incremented after the Select.
    ''' </summary>
    Private Sub 次へボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 次へボタン.Click


        '全てのタブを非アクティブに
        全タブ非アクティブ()

        Select Case 現在位置
            ' Leaving home hides the home tab and the settings button for good, and closes the
            ' default instance of the Version form.
            Case 0
                特殊画面から復帰()
                ホームタブ削除()
                ' Version here is the form's default instance, not the dialog created in
                ' バージョン情報ボタン_Click.
                Version.Close()
                変換元指定画面表示()
                次へボタン.Enabled = False
                バージョン情報ボタン.Location = New System.Drawing.Point(2, 3)
                変換元の指定タブ.Image = Me.アクティブタブ

            Case 1
                '変換元の指定へ行った場合

                全画面不可視2()
                保存先指定画面表示()
                保存先の指定タブ.Image = Me.アクティブタブ


                ' Next on the destination step is enabled only if the folder already exists.
                If System.IO.Directory.Exists(Me.保存先パス.Text) Then
                    次へボタン.Enabled = True
                    戻るボタン.Enabled = True
                Else
                    次へボタン.Enabled = False
                    戻るボタン.Enabled = True

                End If

                変換元通過 = True

            ' The method step is shown only if the destination folder exists; otherwise the
            ' warning label appears instead.
            Case 2
                '保存先の指定へ行った場合

                If System.IO.Directory.Exists(Me.保存先パス.Text) Then
                    全画面不可視2()
                    変換方法指定画面表示()
                    変換方法の指定タブ.Image = Me.アクティブタブ

                    ' Next stays disabled until a profile is selected, since ApplicationCore uses
                    ' the selected index to find the profile's section.
                    If プロファイルリスト.SelectedIndex >= 0 Then
                        次へボタン.Enabled = True
                    ElseIf プロファイルリスト.SelectedIndex = -1 Then
                        次へボタン.Enabled = False
                    End If
                    戻るボタン.Enabled = True

                Else
                    保存先警告.Visible = True
                End If

            Case 3
                '変換方法の指定へ行った場合

                全画面不可視2()
                開始確認画面表示()
                開始の確認タブ.Image = Me.アクティブタブ

                次へボタン.Enabled = True
                戻るボタン.Enabled = True

            ' Disables every tab and runs the whole conversion synchronously; 現在位置 is incremented
            ' only after ApplicationCore returns.
            Case 4
                '開始の確認へ行った場合
                全タブ無効化()
                変換中.Visible = True
                変換中タブ.Visible = True

                ApplicationCore()
        End Select

        現在位置 = 現在位置 + 1

    End Sub

    ''' <summary>
    ''' The reverse of the Next handler: each Case shows the previous step and sets the buttons from
    ''' the same checks that step uses, then 現在位置 is decremented.
    ''' </summary>
    Private Sub 戻るボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 戻るボタン.Click

        全タブ非アクティブ()

        Select Case 現在位置
            Case 2
                全画面不可視2()
                変換元指定画面.Visible = True
                変換元の指定タブ.Image = Me.アクティブタブ
                次へボタン.Enabled = True
                戻るボタン.Enabled = False
            Case 3
                全画面不可視2()
                保存先指定画面.Visible = True
                保存先の指定タブ.Image = Me.アクティブタブ

                If System.IO.Directory.Exists(Me.保存先パス.Text) Then
                    次へボタン.Enabled = True
                    戻るボタン.Enabled = True
                Else
                    次へボタン.Enabled = False
                    戻るボタン.Enabled = False
                End If

            Case 4
                全画面不可視2()
                変換方法指定画面.Visible = True
                変換方法の指定タブ.Image = Me.アクティブタブ

                If プロファイルリスト.SelectedIndex >= 0 Then
                    次へボタン.Enabled = True
                ElseIf プロファイルリスト.SelectedIndex = -1 Then
                    次へボタン.Enabled = False
                End If

        End Select

        現在位置 = 現在位置 - 1

    End Sub

    Private Sub 終了ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了ボタン.Click
        End
    End Sub


#End Region

#Region "Click設定(変換元の指定)"

    ''' <summary>
    ''' Each selected file goes through AddItem, so choosing a file already in the list moves it to
    ''' the end instead of adding it twice.
    ''' </summary>
    Private Sub 変換元追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 変換元追加.Click
        Dialog_temp2 = OpenFileDialog2.ShowDialog()
        If Dialog_temp2 = DialogResult.OK Then
            For Each selectdialog As Object In OpenFileDialog2.FileNames
                Call AddItem(Me.変換動画リスト, selectdialog)
            Next
        End If
        If 変換動画リスト.Items.Count >= 1 Then
            Me.次へボタン.Enabled = True
            全タブ有効化()
        End If

    End Sub

    Private Sub 変換元削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 変換元削除.Click
        ' Removing an item also removes it from SelectedItems, so index 0 always points to the
        ' next selected item until none are left.
        While Me.変換動画リスト.SelectedItems.Count > 0
            Me.変換動画リスト.Items.Remove(Me.変換動画リスト.SelectedItems(0))
        End While

        If 変換動画リスト.Items.Count >= 1 Then
            Me.次へボタン.Enabled = True
            全タブ有効化()
        Else
            Me.次へボタン.Enabled = False
            ' Tabs are disabled only after the source step has been passed once, so on the first
            ' visit the tabs are left as they are.
            If 変換元通過 = True Then
                全タブ無効化()
            End If
        End If
        変換元削除.Enabled = False
    End Sub
#End Region

#Region "Click設定(保存先の指定)"
    ''' <summary>
    ''' The text is changed only on OK; the new text fires 保存先パス_TextChanged, which updates the
    ''' warning and buttons.
    ''' </summary>
    Private Sub 保存先参照_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存先参照.Click
        Dialog_temp = FolderBrowserDialog1.ShowDialog()
        If Dialog_temp = DialogResult.OK Then
            保存先パス.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Creates the typed destination folder. A path must contain ":" and must not be ":" alone; its
    ''' root, for example "E:\" for "E:\videos\out", must exist. Success is checked by testing for
    ''' the folder again after CreateDirectory.
    ''' </summary>
    Private Sub フォルダ作成ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フォルダ作成ボタン.Click
        If System.IO.Directory.Exists(Me.保存先パス.Text) Then
            MessageBox.Show("しかしフォルダが存在するという罠。", "対象フォルダは存在します。", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.保存先警告.Visible = False
            Me.フォルダ作成ボタン.Visible = False
            全タブ有効化()
        Else
            If 保存先パス.Text.Contains(":") = True Then
                If Me.保存先パス.Text = ":" Then

                    MessageBox.Show("パスの書式が正しくありません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Exit Sub
                End If

                If System.IO.Directory.Exists(System.IO.Path.GetPathRoot(Me.保存先パス.Text)) Then

                    ' CreateDirectory also creates any missing parent folders, so "E:\a\b\c" works
                    ' even if "E:\a" does not exist.
                    System.IO.Directory.CreateDirectory(Me.保存先パス.Text)

                    If System.IO.Directory.Exists(Me.保存先パス.Text) Then
                        MessageBox.Show(Me.保存先パス.Text + vbNewLine + vbNewLine + "上記の場所へ正常にフォルダを作成しました。", "作成完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.保存先警告.Visible = False
                        Me.フォルダ作成ボタン.Visible = False

                        戻るボタン.Enabled = True
                        次へボタン.Enabled = True
                        全タブ有効化()

                    Else
                        MessageBox.Show(Me.保存先パス.Text + vbNewLine + vbNewLine + "上記の場所へのフォルダ作成に失敗しました。" + vbNewLine + "アクセス権などを確認してください。", "作成失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Else
                    MessageBox.Show("ドライブルートが存在しません。" + vbNewLine + "メディアが正しく挿入されているか、パスを間違えていないか確認してください。", "作成エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                '※↓パスに":"が含まれてない時の処理
            Else
                MessageBox.Show("パスの書式が正しくありません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub
#End Region

#Region "変換中画像指定"

    Private Sub 画像ファイルパス_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 画像ファイルパス.DragEnter
        ' ドロップされたものがファイルならコピーとする
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Only the first dropped path is used; it must be an existing file with one of the listed
    ''' extensions.
    ''' </summary>
    Private Sub 画像ファイルパス_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 画像ファイルパス.DragDrop

        Dim data As Object = e.Data.GetData(DataFormats.FileDrop)
        Dim FileName As String = data(0)

        If System.IO.File.Exists(FileName) Then

            'ファイル拡張子判定
            Dim Extension As String = System.IO.Path.GetExtension(FileName)

            ' The empty Case bodies accept those extensions and continue to the assignment; any
            ' other extension leaves the text unchanged.
            Select Case Extension
                Case ".bmp"
                Case ".jpg"
                Case ".jpeg"
                Case ".gif"
                Case ".png"
                Case Else
                    Exit Sub
            End Select

            画像ファイルパス.Text = FileName
        End If
    End Sub

#End Region

#Region "変換元の指定(ドラッグ)"
    Private Sub 変換動画リスト_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 変換動画リスト.DragEnter
        ' ドロップされたものがファイルならコピーとする
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Folders in the drop fail File.Exists and are skipped; each file goes through AddItem, so
    ''' files already in the list move to the end.
    ''' </summary>
    Private Sub 変換動画リスト_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 変換動画リスト.DragDrop

        Dim item As Object

        'ドロップされたものを見てListBozへ追加
        For Each item In e.Data.GetData(DataFormats.FileDrop)
            Dim FileName As String = CType(item, String)
            If System.IO.File.Exists(FileName) Then


                Call AddItem(Me.変換動画リスト, item)
                Me.次へボタン.Enabled = True
            End If
        Next


        If 変換動画リスト.Items.Count >= 1 Then
            Me.次へボタン.Enabled = True
            全タブ有効化()
        End If

    End Sub
#End Region

#Region "保存先の指定(ドラッグ)"
    Private Sub 保存先パス_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 保存先パス.DragEnter
        ' ドロップされたものがファイルならコピーとする
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Only the first dropped path is used, and only if it is an existing folder.
    ''' </summary>
    Private Sub 保存先パス_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 保存先パス.DragDrop

        Dim data As Object = e.Data.GetData(DataFormats.FileDrop)
        Dim FileName As String = data(0)

        If System.IO.Directory.Exists(FileName) Then
            保存先パス.Text = FileName
            Me.次へボタン.Enabled = True
        End If

    End Sub


#End Region

#Region "Click設定(画像類)"
    ''' <summary>
    ''' Both radio buttons share this handler; the image file controls are enabled only while option
    ''' 2 is checked.
    ''' </summary>
    Private Sub 画像選択肢1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 画像選択肢2.CheckedChanged, 画像選択肢1.CheckedChanged
        If 画像選択肢1.Checked = True Then
            画像ファイル.Enabled = False
            画像ファイルパス.Enabled = False
            画像ファイル参照.Enabled = False
        ElseIf 画像選択肢2.Checked = True Then
            画像ファイル.Enabled = True
            画像ファイルパス.Enabled = True
            画像ファイル参照.Enabled = True
        End If
    End Sub
#End Region

#Region "Click設定(タブコントローラー)"

    ''' <summary>
    ''' Home and settings are called special screens; 全画面不可視 hides every screen and resets the tab
    ''' images before the chosen one is shown.
    ''' </summary>
    Private Sub ホーム_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ホーム.Click, ホームタブ.Click

        全画面不可視()
        Me.画像類.Visible = True
        Me.ボタン類.Visible = True
        Me.ホーム画面.Visible = True
        Me.ホームタブ.Image = Me.アクティブタブ

    End Sub

    Private Sub 設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定.Click, 設定タブ.Click

        全画面不可視()
        Me.設定画面.Visible = True
        Me.設定タブ.Image = Me.アクティブタブ

        特殊な画面 = True
    End Sub

    ''' <summary>
    ''' Clicking a step tab hides only the step panels, through 全画面不可視2, and sets 現在位置 to that step
    ''' so Next and Back carry on from there.
    ''' </summary>
    Private Sub 変換元の指定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 変換元の指定.Click, 変換元の指定タブ.Click

        全画面不可視2()
        全タブ非アクティブ()

        Me.変換元指定画面.Visible = True
        Me.戻るボタン.Enabled = False
        ' With an empty source list, Next is disabled and the later tabs are locked, so a later
        ' step cannot be reached with nothing to convert.
        If 変換動画リスト.Items.Count >= 1 Then
            Me.次へボタン.Enabled = True
            全タブ有効化()
        Else
            Me.次へボタン.Enabled = False
            全タブ無効化()
        End If
        Me.変換元の指定タブ.Image = Me.アクティブタブ

        現在位置 = 1
    End Sub

    Private Sub 保存先の指定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存先の指定.Click, 保存先の指定タブ.Click

        全画面不可視2()
        全タブ非アクティブ()

        Me.保存先指定画面.Visible = True
        Me.戻るボタン.Enabled = True

        If System.IO.Directory.Exists(Me.保存先パス.Text) Then
            Me.次へボタン.Enabled = True
        Else
            Me.次へボタン.Enabled = False
        End If

        Me.保存先の指定タブ.Image = Me.アクティブタブ

        現在位置 = 2
    End Sub

    Private Sub 変換方法の指定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 変換方法の指定.Click, 変換方法の指定タブ.Click

        全画面不可視2()
        全タブ非アクティブ()

        Me.変換方法指定画面.Visible = True

        Me.戻るボタン.Enabled = True

        Me.変換方法の指定タブ.Image = Me.アクティブタブ

        現在位置 = 3

    End Sub

    Private Sub 開始の確認_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開始の確認.Click, 開始の確認タブ.Click


        全画面不可視2()
        全タブ非アクティブ()

        Me.開始確認画面.Visible = True
        Me.開始の確認タブ.Image = Me.アクティブタブ

        現在位置 = 4

    End Sub

#End Region

#Region "Clickその他"

    ''' <summary>
    ''' Remove is enabled only while the list has a selection; 変換元削除_Click disables it again after
    ''' removing.
    ''' </summary>
    Private Sub 変換動画リスト_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 変換動画リスト.Click
        If 変換動画リスト.SelectedItems.Count > 0 Then
            変換元削除.Enabled = True
        Else
            変換元削除.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every edit of the destination path, so the warning, the create-folder button, both
    ''' navigation buttons and the step tabs follow whether the typed path exists as a folder right
    ''' now.
    ''' </summary>
    Private Sub 保存先パス_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 保存先パス.TextChanged
        If System.IO.Directory.Exists(Me.保存先パス.Text) Then
            Me.保存先警告.Visible = False
            Me.フォルダ作成ボタン.Visible = False
            Me.次へボタン.Enabled = True
            戻るボタン.Enabled = True
            全タブ有効化()
        Else
            Me.保存先警告.Visible = True
            Me.フォルダ作成ボタン.Visible = True
            Me.次へボタン.Enabled = False
            Me.戻るボタン.Enabled = False
            全タブ無効化()
        End If
    End Sub
#End Region

#Region "SelectedValueChanged"
    ''' <summary>
    ''' Moving the selection to -1 disables both navigation buttons until a profile is chosen.
    ''' </summary>
    Private Sub プロファイルリスト_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles プロファイルリスト.SelectedValueChanged

        If プロファイルリスト.SelectedIndex >= 0 Then
            戻るボタン.Enabled = True
            次へボタン.Enabled = True
        Else
            戻るボタン.Enabled = False
            次へボタン.Enabled = False
        End If

    End Sub
#End Region

#Region "可視・不可視設定"

    ''' <summary>
    ''' Hides the home and settings areas, clears the special-screen flag and resets every tab to
    ''' the inactive image; it does not touch the step panels, which 全画面不可視2 hides.
    ''' </summary>
    Private Sub 全画面不可視()
        Me.画像類.Visible = False
        Me.ボタン類.Visible = False
        Me.ホーム画面.Visible = False
        Me.設定画面.Visible = False

        特殊な画面 = False
        全タブ非アクティブ()
    End Sub
    Private Sub 全画面不可視2()
        Me.変換元指定画面.Visible = False
        Me.保存先指定画面.Visible = False
        Me.変換方法指定画面.Visible = False
    End Sub

    Private Sub 変換元指定画面表示()
        Me.変換元指定画面.Visible = True
        Me.変換元の指定タブ.Visible = True
        Me.変換元の指定.Visible = True
    End Sub
    Private Sub 保存先指定画面表示()
        Me.保存先指定画面.Visible = True
        Me.保存先の指定タブ.Visible = True
        Me.保存先の指定.Visible = True
    End Sub
    Private Sub 変換方法指定画面表示()
        Me.変換方法指定画面.Visible = True
        Me.変換方法の指定タブ.Visible = True
        Me.変換方法の指定.Visible = True
    End Sub
    Private Sub 開始確認画面表示()
        Me.開始確認画面.Visible = True
        Me.開始の確認タブ.Visible = True
        Me.開始の確認.Visible = True
    End Sub
    Private Sub ホーム画面表示()
        Me.画像類.Visible = True
        Me.ホーム画面.Visible = True
    End Sub

    ''' <summary>
    ''' Shows home again and hides the settings tab and its label; the settings button shows them
    ''' again.
    ''' </summary>
    Private Sub 特殊画面から復帰()

        全画面不可視()
        Me.画像類.Visible = True
        Me.ボタン類.Visible = True
        Me.ホーム画面.Visible = True
        Me.ホームタブ.Image = Me.アクティブタブ

        設定タブ.Visible = False
        設定.Visible = False

    End Sub

#End Region

#Region "タブアクティブ非アクティブ関連"
    Private Sub 全タブ非アクティブ()
        Me.ホームタブ.Image = Me.標準タブ
        Me.設定タブ.Image = Me.標準タブ
        Me.変換元の指定タブ.Image = Me.標準タブ
        Me.保存先の指定タブ.Image = Me.標準タブ
        Me.変換方法の指定タブ.Image = Me.標準タブ
        Me.開始の確認タブ.Image = Me.標準タブ
    End Sub
    Private Sub 全タブ有効化()
        Me.変換元の指定.Enabled = True
        Me.変換元の指定タブ.Enabled = True
        Me.保存先の指定.Enabled = True
        Me.保存先の指定タブ.Enabled = True
        Me.変換方法の指定.Enabled = True
        Me.変換方法の指定タブ.Enabled = True
        Me.開始の確認.Enabled = True
        Me.開始の確認タブ.Enabled = True
    End Sub
    Private Sub 全タブ無効化()
        Me.変換元の指定.Enabled = False
        Me.変換元の指定タブ.Enabled = False
        Me.保存先の指定.Enabled = False
        Me.保存先の指定タブ.Enabled = False
        Me.変換方法の指定.Enabled = False
        Me.変換方法の指定タブ.Enabled = False
        Me.開始の確認.Enabled = False
        Me.開始の確認タブ.Enabled = False
    End Sub
    Private Sub 全タブ非表示()
        Me.変換元の指定.Visible = False
        Me.変換元の指定タブ.Visible = False
        Me.保存先の指定.Visible = False
        Me.保存先の指定タブ.Visible = False
        Me.変換方法の指定.Visible = False
        Me.変換方法の指定タブ.Visible = False
        Me.開始の確認.Visible = False
        Me.開始の確認タブ.Visible = False
        Me.変換中.Visible = False
        Me.変換中タブ.Visible = False
    End Sub
    ''' <summary>
    ''' Run once when the wizard starts; after this, nothing here makes home or the settings button
    ''' visible again.
    ''' </summary>
    Private Sub ホームタブ削除()
        Me.ホームタブ.Visible = False
        Me.ホーム.Visible = False
        Me.ホーム画面.Visible = False
        Me.設定ボタン.Visible = False
    End Sub


#End Region

#Region "設定書き込み"
    ''' <summary>
    ''' Reads setting.ini and fixes invalid values by rewriting the file; if the file is missing,
    ''' the defaults are written and the form keeps its designer values.
    ''' </summary>
    Private Sub 設定読み込み()

        If File.Exists(Me.設定ファイル) = True Then
            '読み込みを開始
            '背景画像を使用を読み込み
            If INI読み込み("background", "Enable", "", 設定ファイル) = vbNullString Then
                Splash.Label2.Text = "【背景画像】" + vbNewLine + "不正な設定です。" + vbNewLine + "設定ファイルを書き換えます。"
                Threading.Thread.Sleep(3000)
                画像選択肢1.Checked = True
                INI書き込み("background", "Enable", "0", 設定ファイル)
            End If

            ' The string is compared as a number, so "0" selects option 1 and "1" selects option
            ' 2; any other number leaves both radio buttons as they were.
            If INI読み込み("background", "Enable", "", 設定ファイル) = 0 Then
                画像選択肢1.Checked = True
            ElseIf INI読み込み("background", "Enable", "", 設定ファイル) = 1 Then
                画像選択肢2.Checked = True
            End If

            ' An existing image path is loaded. An empty path with option 2 on falls back to
            ' option 1. A path to a missing file clears the path and turns background mode off in
            ' the INI.
            If System.IO.File.Exists(INI読み込み("background", "image", "", 設定ファイル)) Then
                画像ファイルパス.Text = INI読み込み("background", "image", "", 設定ファイル)
            ElseIf INI読み込み("background", "image", "", 設定ファイル) = vbNullString Then
                If 画像選択肢2.Checked = True Then
                    Splash.Label2.Text = "【背景画像】" + vbNewLine + "画像ファイルの指定がありませんが" + vbNewLine + "背景を表示する設定になっています。"
                    Threading.Thread.Sleep(3000)
                    画像ファイルパス.Text = vbNullString
                    画像選択肢1.Checked = True
                ElseIf 画像選択肢1.Checked = True Then
                    画像ファイルパス.Text = vbNullString
                    画像選択肢1.Checked = True
                End If
            Else
                Splash.Label2.Text = "【背景画像】" + vbNewLine + "画像ファイルが存在しません。" + vbNewLine + "設定ファイルを書き換えます。"
                Threading.Thread.Sleep(3000)
                INI書き込み("background", "image", "", 設定ファイル)
                INI書き込み("background", "Enable", "0", 設定ファイル)
                画像ファイルパス.Text = vbNullString
                画像選択肢1.Checked = True
            End If


            ' "1" selects 可視選択肢1, which ApplicationCore runs with visible windows; "0" selects the
            ' hidden mode. An empty or other value is rewritten as "0", but the radio buttons are
            ' not changed in this pass.
            If INI読み込み("show", "Enable", "", 設定ファイル) = vbNullString Then
                Splash.Label2.Text = "【ffmpeg 可視・不可視】" + vbNewLine + "設定された値が不正です。" + vbNewLine + "設定を書き換えます。"
                Threading.Thread.Sleep(3000)
                INI書き込み("show", "Enable", "0", 設定ファイル)
            ElseIf INI読み込み("show", "Enable", "", 設定ファイル) = 0 Then
                可視選択肢2.Checked = True
            ElseIf INI読み込み("show", "Enable", "", 設定ファイル) = 1 Then
                可視選択肢1.Checked = True
            Else
                Splash.Label2.Text = "【ffmpeg 可視・不可視】" + vbNewLine + "設定された値が不正です。" + vbNewLine + "設定を書き換えます。"
                Threading.Thread.Sleep(3000)
                INI書き込み("show", "Enable", "0", 設定ファイル)
            End If
        Else
            初期設定書き込み()
        End If
    End Sub

    ''' <summary>
    ''' Writes the current radio choices and the image path; the path is written even when option 1
    ''' makes it unused.
    ''' </summary>
    Private Sub 設定書き込み()
        If 画像選択肢1.Checked = True Then
            INI書き込み("background", "Enable", "0", 設定ファイル)
        ElseIf 画像選択肢2.Checked = True Then
            INI書き込み("background", "Enable", "1", 設定ファイル)
        End If

        INI書き込み("background", "image", 画像ファイルパス.Text, 設定ファイル)

        If 可視選択肢1.Checked = True Then
            INI書き込み("show", "Enable", "1", 設定ファイル)
        ElseIf 可視選択肢2.Checked = True Then
            INI書き込み("show", "Enable", "0", 設定ファイル)
        End If
    End Sub

    Private Sub 初期設定書き込み()
        INI書き込み("background", "Enable", "0", 設定ファイル)
        INI書き込み("background", "image", "", 設定ファイル)
        INI書き込み("show", "Enable", "0", 設定ファイル)
    End Sub

#End Region

#Region "変換プロファイル読み込み"
    ''' <summary>
    ''' Writes the built-in default profile if the INI is missing, using the system ANSI code page
    ''' to match the ANSI API used to read it, and then lists profiles from [Item0] upward.
    ''' </summary>
    Private Sub プロファイル読み込み()
        If File.Exists(変換プロファイル) = False Then
            Splash.Label2.Text = "【変換プロファイル】" + vbNewLine + "変換プロファイルが存在しません。" + vbNewLine + "初期プロファイルをコピーします。"
            Threading.Thread.Sleep(3000)

            Dim sw As StreamWriter = New StreamWriter(変換プロファイル, False, System.Text.Encoding.Default)
            sw.Write(My.Resources.Transcoding)
            sw.Close()
        End If

        Dim Section As String

        プロファイルリスト.Items.Clear()

        Dim bKeepDoing As Boolean = True
        Dim i As UInt16 = 0
        Do While bKeepDoing = True
            ' Stops at the first section whose Title is empty, so profiles must be numbered with
            ' no gaps; list index N then matches section ItemN, which ApplicationCore relies on.
            ' The loop also stops at 65534.
            Section = INI読み込み("Item" & i, "Title", "", 変換プロファイル)
            If Section = "" Then
                bKeepDoing = False
            ElseIf i = 65534 Then
                bKeepDoing = False
            Else
                プロファイルリスト.Items.Add(Section)

            End If
            i += 1
        Loop
    End Sub

    ''' <summary>
    ''' The API fills a buffer of 255 spaces and ends the value with a null character; the result is
    ''' everything before the first null. For example, a value of "1" gives "1", then a null, then
    ''' spaces, InStr returns 2, and Left keeps one character. Longer values are cut to fit the
    ''' buffer.
    ''' </summary>
    Private Function INI読み込み(ByVal SecName As String, ByVal KeyName As String, ByVal DefValue As String, ByVal Filename As String) As String
        Dim buff As String
        buff = Space(255)
        GetPrivateProfileString(SecName, KeyName, DefValue, buff, Len(buff), Filename)
        INI読み込み = Strings.Left(buff, InStr(buff, vbNullChar) - 1)

    End Function

    ''' <summary>
    ''' The return value is ignored, so a failed write is not reported.
    ''' </summary>
    Private Sub INI書き込み(ByVal SecName As String, ByVal KeyName As String, ByVal Param As String, ByVal Filename As String)
        Call WritePrivateProfileString(SecName, KeyName, Param, Filename)
    End Sub
#End Region

#Region "変換"
    'Process.StartInfo.FileNameに起動するソフトを設定する
    'Process.StartInfo.Argumentsに引数を設定する
    Private Sub 起動して終了まで待機(ByVal 起動パス As String, ByVal 引数 As String)  '<-引数を渡す型指定する場合の記述方法 
        ' Starts the program with the given arguments and does not return until it exits; the wait
        ' loop processes window messages, so other handlers can run during the wait.
        Dim process_obj As New System.Diagnostics.Process()
        Dim psi As New ProcessStartInfo(起動パス)
        psi.Arguments = 引数
        process_obj.StartInfo = psi
        process_obj.Start()
        Do Until process_obj.WaitForExit(100) '待つ間も画面を描き、操作に応える
            Application.DoEvents()
        Loop
        process_obj.Dispose()
    End Sub
    '本関数は起動とともに非表示になります
    Private Sub 隠し起動して終了まで待機(ByVal 起動パス As String, ByVal 引数 As String)
        ' Same as the method above, but the window is requested hidden.
        Dim process_obj As New System.Diagnostics.Process()
        Dim psi As New ProcessStartInfo(起動パス)
        psi.Arguments = 引数
        psi.WindowStyle = ProcessWindowStyle.Hidden
        process_obj.StartInfo = psi
        process_obj.Start()
        Do Until process_obj.WaitForExit(100) '待つ間も画面を描き、操作に応える
            Application.DoEvents()
        Loop
        process_obj.Dispose()

    End Sub

    ''' <summary>
    ''' For each source file, builds output and temp paths and runs the selected profile's Command0,
    ''' Command1 and so on in order, filling the placeholders in each. Each command is run to
    ''' completion before the next starts; progress and the log are updated as it goes, and at the
    ''' end the done state is shown.
    ''' </summary>
    Private Sub ApplicationCore()
        Dim bKeepDoing As Boolean = False
        Dim Line As String
        Dim ptr As Integer = 0
        Dim Cmdline As String
        Dim TemporaryFile As String
        ' Index of the selected profile, which matches section ItemN because プロファイル読み込み adds
        ' titles in section order.
        Dim ProfileNullNo As Short = プロファイルリスト.SelectedIndex
        Dim VarCounter As Short = 0
        Dim NumberOfConversion As Short = 変換動画リスト.Items.Count
        Dim ExpectedCmd As String

        Dim OutputFile As String
        Dim InputFile As String

        ボタン類.Visible = False
        画像類.Visible = False
        キャンセルボタン.Visible = False
        エンコード中画面.Visible = True
        変換処理フラグ = True

        処理状態プログレスバー.Maximum = NumberOfConversion

        ' Without cores\ffmpeg.exe beside the executable, the program ends after the message and
        ' no files are converted.
        If System.IO.File.Exists(実行元パス & "\cores\ffmpeg.exe") = False Then
            MessageBox.Show("ffmpegが存在しないため、変換を中止、終了します。", "重大なエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If

        If 画像選択肢2.Checked = True AndAlso File.Exists(画像ファイルパス.Text) Then
            'ずっとファイルを開いていると保存できない、この問題に出会ったのは、久しぶりだ。
            '閉じたいときにうまく閉じるように作らないと、エラーを吐きますよ
            エンコード中背景.BackgroundImage = Image.FromFile(画像ファイルパス.Text)
        End If

        ' List items are file path strings and are converted to String by the For Each variable.
        For Each InputFile In 変換動画リスト.Items

            If ファイル名変更チェック.Checked = True Then
                'ファイル名変更 ON
                OutputFile = 保存先パス.Text + "\" + System.IO.Path.GetFileNameWithoutExtension(InputFile) + "_enc"
                OutputFile = OutputFile.Replace("\\", "\")
                TemporaryFile = My.Computer.FileSystem.SpecialDirectories.Temp + "\" + System.IO.Path.GetFileNameWithoutExtension(InputFile) + "_enc"
                TemporaryFile = TemporaryFile.Replace("\\", "\")
            Else
                'ファイル名変更 OFF
                OutputFile = 保存先パス.Text + "\" + System.IO.Path.GetFileNameWithoutExtension(InputFile)
                OutputFile = OutputFile.Replace("\\", "\")
                TemporaryFile = My.Computer.FileSystem.SpecialDirectories.Temp + "\" + System.IO.Path.GetFileNameWithoutExtension(InputFile)
                TemporaryFile = TemporaryFile.Replace("\\", "\")
            End If

            ' The bar's Maximum equals the file count, so the bar is full while the last file is
            ' being converted.
            VarCounter += 1

            処理状態プログレスバー.Value = VarCounter

            処理状態.Text = NumberOfConversion & "ファイル中 " & VarCounter & "ファイル目を変換しています。"

            ' AddItem removes any equal earlier entry, so a log line whose text repeats is moved
            ' to the end instead of showing twice.
            Call AddItem(処理ログ, VarCounter & "ファイル目の変換を開始")

            'ここからDo文コマンドの起動
            Do
                Call AddItem(処理ログ, VarCounter & "ファイル目の" & ptr + 1 & "番目のコマンドを実行中")

                ' The Do loop body runs once before any check, so Command0 is always run; later
                ' commands are read from consecutive keys until one is empty.
                Line = INI読み込み("Item" & ProfileNullNo, "Command" & ptr, "", 変換プロファイル)

                ' The first double-quoted run is taken as the program to start. For example,
                ' "<%AppPath%>\cores\ffmpeg.exe" -i "<%InputFile%>" x gives that quoted path, and
                ' the rest becomes the arguments; each command line must begin with its program in
                ' quotes.
                ExpectedCmd = System.Text.RegularExpressions.Regex.Match(Line, """.*?""").Value

                ' Removes the program part, first together with its following space and then
                ' without it, leaving only the argument text.
                Cmdline = Line.Replace(ExpectedCmd + " ", Nothing)
                Cmdline = Cmdline.Replace(ExpectedCmd, Nothing)

                Cmdline = Cmdline.Replace("<%InputFile%>", InputFile)
                Cmdline = Cmdline.Replace("<%OutputFile%>", OutputFile)
                Cmdline = Cmdline.Replace("<%TemporaryFile%>", TemporaryFile)
                ' The current time is inserted as text in the current culture's default date-time
                ' format.
                Cmdline = Cmdline.Replace("<%TimeStamp%>", DateTime.Now)

                ' Replaces <%AppPath%> and strips the surrounding quotes, so the result is a plain
                ' executable path for ProcessStartInfo.
                ExpectedCmd = ExpectedCmd.Replace("<%AppPath%>", 実行元パス).Trim(""""c)

                If 可視選択肢1.Checked = True Then
                    起動して終了まで待機(ExpectedCmd, Cmdline)
                ElseIf 可視選択肢2.Checked = True Then
                    隠し起動して終了まで待機(ExpectedCmd, Cmdline)
                End If

                ' Checks for the next command key before looping; the same key is read again at
                ' the top of the next pass.
                ptr += 1
                Line = INI読み込み("Item" & ProfileNullNo, "Command" & ptr, "", 変換プロファイル)
                If Line = "" Then : bKeepDoing = False : Else : bKeepDoing = True : End If

                ExpectedCmd = Nothing
                Line = Nothing
                Cmdline = Nothing
            Loop While bKeepDoing = True

            ' The command index is reset so the next file starts again at Command0.
            ptr = 0

            ' Only a file at the exact extensionless temp path is deleted; files the commands
            ' wrote under other names stay.
            If IO.File.Exists(TemporaryFile) = True Then System.IO.File.Delete(TemporaryFile)

            Call AddItem(処理ログ, VarCounter & "ファイル目の処理を完了しました。")
        Next InputFile
        ' With the checkbox on, a forced immediate shutdown is started once every file has been
        ' processed.
        If 終了チェック.Checked = True Then
            Process.Start("SHUTDOWN.exe", "-s -f -t 0")
        End If
        全タブ非表示()
        ' Only after the loop are the done texts shown, 完了フラグ set and the Exit button revealed,
        ' which lets FormClosing end without asking.
        Call AddItem(処理ログ, "全処理が終了しました。")

        エンコード中見出し.Text = "動画変換の完了"
        エンコード中説明.Text = "おつかれさまでした。" + vbNewLine + "すべての動画の変換が終了しました。" + vbNewLine + "「終了」をクリックしてください。"
        完了フラグ = True
        変換処理フラグ = False
        終了ボタン.Visible = True
    End Sub
#End Region

End Class
