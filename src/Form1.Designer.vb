<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ホーム = New System.Windows.Forms.Label()
        Me.ホーム見出し = New System.Windows.Forms.Label()
        Me.ホーム説明 = New System.Windows.Forms.Label()
        Me.設定ボタン = New System.Windows.Forms.Button()
        Me.バージョン情報ボタン = New System.Windows.Forms.Button()
        Me.キャンセルボタン = New System.Windows.Forms.Button()
        Me.次へボタン = New System.Windows.Forms.Button()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.設定 = New System.Windows.Forms.Label()
        Me.ホーム画面 = New System.Windows.Forms.Panel()
        Me.ボタン類 = New System.Windows.Forms.Panel()
        Me.画像類 = New System.Windows.Forms.Panel()
        Me.ライン = New System.Windows.Forms.PictureBox()
        Me.横 = New System.Windows.Forms.PictureBox()
        Me.設定画面 = New System.Windows.Forms.Panel()
        Me.アップデートラベル = New System.Windows.Forms.Label()
        Me.アップデートボタン = New System.Windows.Forms.Button()
        Me.編集中パネル1 = New System.Windows.Forms.Panel()
        Me.編集中パネル2 = New System.Windows.Forms.Panel()
        Me.ステータスラベル = New System.Windows.Forms.Label()
        Me.プロファイル編集ボタン = New System.Windows.Forms.Button()
        Me.ffmpeg可視選択 = New System.Windows.Forms.GroupBox()
        Me.可視選択肢2 = New System.Windows.Forms.RadioButton()
        Me.可視選択肢1 = New System.Windows.Forms.RadioButton()
        Me.設定完了ボタン = New System.Windows.Forms.Button()
        Me.画像ファイル参照 = New System.Windows.Forms.Button()
        Me.画像ファイル = New System.Windows.Forms.Label()
        Me.画像ファイルパス = New System.Windows.Forms.TextBox()
        Me.変換中の画像選択肢 = New System.Windows.Forms.GroupBox()
        Me.画像選択肢2 = New System.Windows.Forms.RadioButton()
        Me.画像選択肢1 = New System.Windows.Forms.RadioButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.変換元指定画面 = New System.Windows.Forms.Panel()
        Me.変換元削除 = New System.Windows.Forms.Button()
        Me.変換元追加 = New System.Windows.Forms.Button()
        Me.変換元指定ラベル = New System.Windows.Forms.Label()
        Me.変換動画リスト = New System.Windows.Forms.ListBox()
        Me.変換元指定説明 = New System.Windows.Forms.Label()
        Me.変換元指定見出し = New System.Windows.Forms.Label()
        Me.変換元の指定 = New System.Windows.Forms.Label()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.保存先指定画面 = New System.Windows.Forms.Panel()
        Me.フォルダ作成ボタン = New System.Windows.Forms.Button()
        Me.保存先参照 = New System.Windows.Forms.Button()
        Me.保存先警告 = New System.Windows.Forms.Label()
        Me.注意書き = New System.Windows.Forms.Label()
        Me.ファイル名変更チェック = New System.Windows.Forms.CheckBox()
        Me.保存先パス = New System.Windows.Forms.TextBox()
        Me.保存先ラベル = New System.Windows.Forms.Label()
        Me.保存先指定説明 = New System.Windows.Forms.Label()
        Me.保存先指定見出し = New System.Windows.Forms.Label()
        Me.保存先の指定 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.変換方法指定画面 = New System.Windows.Forms.Panel()
        Me.プロファイルラベル = New System.Windows.Forms.Label()
        Me.プロファイルリスト = New System.Windows.Forms.ComboBox()
        Me.変換方法指定説明 = New System.Windows.Forms.Label()
        Me.変換方法指定見出し = New System.Windows.Forms.Label()
        Me.変換方法の指定 = New System.Windows.Forms.Label()
        Me.変換方法の指定タブ = New System.Windows.Forms.PictureBox()
        Me.保存先の指定タブ = New System.Windows.Forms.PictureBox()
        Me.変換元の指定タブ = New System.Windows.Forms.PictureBox()
        Me.設定タブ = New System.Windows.Forms.PictureBox()
        Me.背景1 = New System.Windows.Forms.PictureBox()
        Me.ホームタブ = New System.Windows.Forms.PictureBox()
        Me.背景2 = New System.Windows.Forms.PictureBox()
        Me.開始の確認タブ = New System.Windows.Forms.PictureBox()
        Me.開始の確認 = New System.Windows.Forms.Label()
        Me.開始確認画面 = New System.Windows.Forms.Panel()
        Me.終了チェック = New System.Windows.Forms.CheckBox()
        Me.開始確認説明 = New System.Windows.Forms.Label()
        Me.開始確認見出し = New System.Windows.Forms.Label()
        Me.エンコード中画面 = New System.Windows.Forms.Panel()
        Me.処理状態プログレスバー = New System.Windows.Forms.ProgressBar()
        Me.終了ボタン = New System.Windows.Forms.Button()
        Me.処理ログ = New System.Windows.Forms.ListBox()
        Me.処理状態 = New System.Windows.Forms.Label()
        Me.エンコード中説明 = New System.Windows.Forms.Label()
        Me.エンコード中見出し = New System.Windows.Forms.Label()
        Me.エンコード中背景 = New System.Windows.Forms.PictureBox()
        Me.Process1 = New System.Diagnostics.Process()
        Me.変換中タブ = New System.Windows.Forms.PictureBox()
        Me.変換中 = New System.Windows.Forms.Label()
        Me.ホーム画面.SuspendLayout()
        Me.ボタン類.SuspendLayout()
        Me.画像類.SuspendLayout()
        CType(Me.ライン, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.横, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.設定画面.SuspendLayout()
        Me.編集中パネル1.SuspendLayout()
        Me.編集中パネル2.SuspendLayout()
        Me.ffmpeg可視選択.SuspendLayout()
        Me.変換中の画像選択肢.SuspendLayout()
        Me.変換元指定画面.SuspendLayout()
        Me.保存先指定画面.SuspendLayout()
        Me.変換方法指定画面.SuspendLayout()
        CType(Me.変換方法の指定タブ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.保存先の指定タブ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.変換元の指定タブ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.設定タブ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.背景1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ホームタブ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.背景2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.開始の確認タブ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.開始確認画面.SuspendLayout()
        Me.エンコード中画面.SuspendLayout()
        CType(Me.エンコード中背景, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.変換中タブ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ホーム
        '
        Me.ホーム.AutoSize = True
        Me.ホーム.BackColor = System.Drawing.Color.Transparent
        Me.ホーム.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ホーム.Location = New System.Drawing.Point(32, 2)
        Me.ホーム.Name = "ホーム"
        Me.ホーム.Size = New System.Drawing.Size(44, 18)
        Me.ホーム.TabIndex = 3
        Me.ホーム.Text = "ホーム"
        '
        'ホーム見出し
        '
        Me.ホーム見出し.AutoSize = True
        Me.ホーム見出し.BackColor = System.Drawing.Color.Transparent
        Me.ホーム見出し.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ホーム見出し.Location = New System.Drawing.Point(42, 18)
        Me.ホーム見出し.Name = "ホーム見出し"
        Me.ホーム見出し.Size = New System.Drawing.Size(100, 20)
        Me.ホーム見出し.TabIndex = 4
        Me.ホーム見出し.Tag = ""
        Me.ホーム見出し.Text = "動画変換の開始"
        '
        'ホーム説明
        '
        Me.ホーム説明.AutoSize = True
        Me.ホーム説明.BackColor = System.Drawing.Color.Transparent
        Me.ホーム説明.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ホーム説明.ForeColor = System.Drawing.Color.Black
        Me.ホーム説明.Location = New System.Drawing.Point(42, 47)
        Me.ホーム説明.Name = "ホーム説明"
        Me.ホーム説明.Size = New System.Drawing.Size(347, 80)
        Me.ホーム説明.TabIndex = 7
        Me.ホーム説明.Tag = ""
        Me.ホーム説明.Text = "動画の変換を開始します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「次へ」をクリックしてください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設定が必要な場合は、「設" &
    "定」をクリックしてください。"
        '
        '設定ボタン
        '
        Me.設定ボタン.Location = New System.Drawing.Point(12, 3)
        Me.設定ボタン.Name = "設定ボタン"
        Me.設定ボタン.Size = New System.Drawing.Size(64, 25)
        Me.設定ボタン.TabIndex = 8
        Me.設定ボタン.Tag = ""
        Me.設定ボタン.Text = "設定"
        Me.設定ボタン.UseVisualStyleBackColor = True
        '
        'バージョン情報ボタン
        '
        Me.バージョン情報ボタン.Location = New System.Drawing.Point(82, 2)
        Me.バージョン情報ボタン.Name = "バージョン情報ボタン"
        Me.バージョン情報ボタン.Size = New System.Drawing.Size(109, 26)
        Me.バージョン情報ボタン.TabIndex = 9
        Me.バージョン情報ボタン.Tag = ""
        Me.バージョン情報ボタン.Text = "バージョン情報"
        Me.バージョン情報ボタン.UseVisualStyleBackColor = True
        '
        'キャンセルボタン
        '
        Me.キャンセルボタン.Location = New System.Drawing.Point(490, 319)
        Me.キャンセルボタン.Name = "キャンセルボタン"
        Me.キャンセルボタン.Size = New System.Drawing.Size(89, 27)
        Me.キャンセルボタン.TabIndex = 10
        Me.キャンセルボタン.Text = "キャンセル"
        Me.キャンセルボタン.UseVisualStyleBackColor = True
        '
        '次へボタン
        '
        Me.次へボタン.Font = New System.Drawing.Font("メイリオ", 9.75!)
        Me.次へボタン.Location = New System.Drawing.Point(385, 2)
        Me.次へボタン.Name = "次へボタン"
        Me.次へボタン.Size = New System.Drawing.Size(87, 26)
        Me.次へボタン.TabIndex = 11
        Me.次へボタン.Tag = ""
        Me.次へボタン.Text = "次へ(&N) "
        Me.次へボタン.UseVisualStyleBackColor = True
        '
        '戻るボタン
        '
        Me.戻るボタン.Enabled = False
        Me.戻るボタン.Location = New System.Drawing.Point(292, 2)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(87, 27)
        Me.戻るボタン.TabIndex = 12
        Me.戻るボタン.Tag = ""
        Me.戻るボタン.Text = "戻る(&B)"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        '設定
        '
        Me.設定.AutoSize = True
        Me.設定.BackColor = System.Drawing.Color.Transparent
        Me.設定.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.設定.Location = New System.Drawing.Point(145, 2)
        Me.設定.Name = "設定"
        Me.設定.Size = New System.Drawing.Size(32, 18)
        Me.設定.TabIndex = 16
        Me.設定.Text = "設定"
        Me.設定.Visible = False
        '
        'ホーム画面
        '
        Me.ホーム画面.BackColor = System.Drawing.Color.Transparent
        Me.ホーム画面.Controls.Add(Me.ホーム見出し)
        Me.ホーム画面.Controls.Add(Me.ホーム説明)
        Me.ホーム画面.Location = New System.Drawing.Point(158, 0)
        Me.ホーム画面.Name = "ホーム画面"
        Me.ホーム画面.Size = New System.Drawing.Size(431, 292)
        Me.ホーム画面.TabIndex = 17
        '
        'ボタン類
        '
        Me.ボタン類.BackColor = System.Drawing.Color.Transparent
        Me.ボタン類.Controls.Add(Me.設定ボタン)
        Me.ボタン類.Controls.Add(Me.バージョン情報ボタン)
        Me.ボタン類.Controls.Add(Me.戻るボタン)
        Me.ボタン類.Controls.Add(Me.次へボタン)
        Me.ボタン類.Location = New System.Drawing.Point(0, 317)
        Me.ボタン類.Name = "ボタン類"
        Me.ボタン類.Size = New System.Drawing.Size(476, 29)
        Me.ボタン類.TabIndex = 18
        '
        '画像類
        '
        Me.画像類.BackColor = System.Drawing.Color.Transparent
        Me.画像類.Controls.Add(Me.ライン)
        Me.画像類.Controls.Add(Me.横)
        Me.画像類.Controls.Add(Me.ホーム画面)
        Me.画像類.Location = New System.Drawing.Point(0, 24)
        Me.画像類.Name = "画像類"
        Me.画像類.Size = New System.Drawing.Size(589, 294)
        Me.画像類.TabIndex = 19
        '
        'ライン
        '
        Me.ライン.Image = My.Resources.Resources.ライン
        Me.ライン.Location = New System.Drawing.Point(158, 293)
        Me.ライン.Name = "ライン"
        Me.ライン.Size = New System.Drawing.Size(421, 1)
        Me.ライン.TabIndex = 6
        Me.ライン.TabStop = False
        Me.ライン.Tag = ""
        '
        '横
        '
        Me.横.Image = My.Resources.Resources.横
        Me.横.Location = New System.Drawing.Point(0, 0)
        Me.横.Name = "横"
        Me.横.Size = New System.Drawing.Size(158, 296)
        Me.横.TabIndex = 5
        Me.横.TabStop = False
        Me.横.Tag = ""
        '
        '設定画面
        '
        Me.設定画面.BackColor = System.Drawing.Color.Transparent
        Me.設定画面.Controls.Add(Me.アップデートラベル)
        Me.設定画面.Controls.Add(Me.アップデートボタン)
        Me.設定画面.Controls.Add(Me.編集中パネル1)
        Me.設定画面.Controls.Add(Me.プロファイル編集ボタン)
        Me.設定画面.Controls.Add(Me.ffmpeg可視選択)
        Me.設定画面.Controls.Add(Me.設定完了ボタン)
        Me.設定画面.Controls.Add(Me.画像ファイル参照)
        Me.設定画面.Controls.Add(Me.画像ファイル)
        Me.設定画面.Controls.Add(Me.画像ファイルパス)
        Me.設定画面.Controls.Add(Me.変換中の画像選択肢)
        Me.設定画面.Location = New System.Drawing.Point(589, 24)
        Me.設定画面.Name = "設定画面"
        Me.設定画面.Size = New System.Drawing.Size(589, 324)
        Me.設定画面.TabIndex = 20
        Me.設定画面.Visible = False
        '
        'アップデートラベル
        '
        Me.アップデートラベル.AutoSize = True
        Me.アップデートラベル.ForeColor = System.Drawing.Color.Red
        Me.アップデートラベル.Location = New System.Drawing.Point(327, 240)
        Me.アップデートラベル.Name = "アップデートラベル"
        Me.アップデートラベル.Size = New System.Drawing.Size(217, 20)
        Me.アップデートラベル.TabIndex = 9
        Me.アップデートラベル.Text = "アップデートはありませんでした。"
        Me.アップデートラベル.Visible = False
        '
        'アップデートボタン
        '
        Me.アップデートボタン.Location = New System.Drawing.Point(331, 263)
        Me.アップデートボタン.Name = "アップデートボタン"
        Me.アップデートボタン.Size = New System.Drawing.Size(234, 26)
        Me.アップデートボタン.TabIndex = 8
        Me.アップデートボタン.Text = "アップデートを確認"
        Me.アップデートボタン.UseVisualStyleBackColor = True
        '
        '編集中パネル1
        '
        Me.編集中パネル1.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.編集中パネル1.Controls.Add(Me.編集中パネル2)
        Me.編集中パネル1.Location = New System.Drawing.Point(147, 98)
        Me.編集中パネル1.Name = "編集中パネル1"
        Me.編集中パネル1.Size = New System.Drawing.Size(301, 128)
        Me.編集中パネル1.TabIndex = 7
        Me.編集中パネル1.Visible = False
        '
        '編集中パネル2
        '
        Me.編集中パネル2.BackColor = System.Drawing.Color.White
        Me.編集中パネル2.Controls.Add(Me.ステータスラベル)
        Me.編集中パネル2.Location = New System.Drawing.Point(3, 3)
        Me.編集中パネル2.Name = "編集中パネル2"
        Me.編集中パネル2.Size = New System.Drawing.Size(295, 122)
        Me.編集中パネル2.TabIndex = 0
        '
        'ステータスラベル
        '
        Me.ステータスラベル.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ステータスラベル.AutoSize = True
        Me.ステータスラベル.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Underline)
        Me.ステータスラベル.Location = New System.Drawing.Point(65, 52)
        Me.ステータスラベル.Name = "ステータスラベル"
        Me.ステータスラベル.Size = New System.Drawing.Size(172, 24)
        Me.ステータスラベル.TabIndex = 0
        Me.ステータスラベル.Text = "プロファイル編集中..."
        '
        'プロファイル編集ボタン
        '
        Me.プロファイル編集ボタン.Location = New System.Drawing.Point(23, 263)
        Me.プロファイル編集ボタン.Name = "プロファイル編集ボタン"
        Me.プロファイル編集ボタン.Size = New System.Drawing.Size(234, 26)
        Me.プロファイル編集ボタン.TabIndex = 6
        Me.プロファイル編集ボタン.Text = "プロファイルを編集（上級者向け）"
        Me.プロファイル編集ボタン.UseVisualStyleBackColor = True
        '
        'ffmpeg可視選択
        '
        Me.ffmpeg可視選択.Controls.Add(Me.可視選択肢2)
        Me.ffmpeg可視選択.Controls.Add(Me.可視選択肢1)
        Me.ffmpeg可視選択.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ffmpeg可視選択.Location = New System.Drawing.Point(9, 79)
        Me.ffmpeg可視選択.Name = "ffmpeg可視選択"
        Me.ffmpeg可視選択.Size = New System.Drawing.Size(200, 40)
        Me.ffmpeg可視選択.TabIndex = 5
        Me.ffmpeg可視選択.TabStop = False
        Me.ffmpeg可視選択.Text = "変換中のffmpegを"
        '
        '可視選択肢2
        '
        Me.可視選択肢2.AutoSize = True
        Me.可視選択肢2.Checked = True
        Me.可視選択肢2.Location = New System.Drawing.Point(115, 16)
        Me.可視選択肢2.Name = "可視選択肢2"
        Me.可視選択肢2.Size = New System.Drawing.Size(62, 22)
        Me.可視選択肢2.TabIndex = 1
        Me.可視選択肢2.TabStop = True
        Me.可視選択肢2.Text = "見ない"
        Me.可視選択肢2.UseVisualStyleBackColor = True
        '
        '可視選択肢1
        '
        Me.可視選択肢1.AutoSize = True
        Me.可視選択肢1.Location = New System.Drawing.Point(16, 16)
        Me.可視選択肢1.Name = "可視選択肢1"
        Me.可視選択肢1.Size = New System.Drawing.Size(50, 22)
        Me.可視選択肢1.TabIndex = 0
        Me.可視選択肢1.Text = "見る"
        Me.可視選択肢1.UseVisualStyleBackColor = True
        '
        '設定完了ボタン
        '
        Me.設定完了ボタン.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.設定完了ボタン.Location = New System.Drawing.Point(145, 294)
        Me.設定完了ボタン.Name = "設定完了ボタン"
        Me.設定完了ボタン.Size = New System.Drawing.Size(310, 27)
        Me.設定完了ボタン.TabIndex = 4
        Me.設定完了ボタン.Text = "設 定 完 了"
        Me.設定完了ボタン.UseVisualStyleBackColor = True
        '
        '画像ファイル参照
        '
        Me.画像ファイル参照.Enabled = False
        Me.画像ファイル参照.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.画像ファイル参照.Location = New System.Drawing.Point(534, 34)
        Me.画像ファイル参照.Name = "画像ファイル参照"
        Me.画像ファイル参照.Size = New System.Drawing.Size(52, 26)
        Me.画像ファイル参照.TabIndex = 3
        Me.画像ファイル参照.Text = "参照"
        Me.画像ファイル参照.UseVisualStyleBackColor = True
        '
        '画像ファイル
        '
        Me.画像ファイル.AutoSize = True
        Me.画像ファイル.Enabled = False
        Me.画像ファイル.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.画像ファイル.Location = New System.Drawing.Point(211, 11)
        Me.画像ファイル.Name = "画像ファイル"
        Me.画像ファイル.Size = New System.Drawing.Size(80, 18)
        Me.画像ファイル.TabIndex = 2
        Me.画像ファイル.Text = "画像ファイル"
        '
        '画像ファイルパス
        '
        Me.画像ファイルパス.AllowDrop = True
        Me.画像ファイルパス.Enabled = False
        Me.画像ファイルパス.Location = New System.Drawing.Point(215, 34)
        Me.画像ファイルパス.Name = "画像ファイルパス"
        Me.画像ファイルパス.Size = New System.Drawing.Size(313, 27)
        Me.画像ファイルパス.TabIndex = 1
        '
        '変換中の画像選択肢
        '
        Me.変換中の画像選択肢.Controls.Add(Me.画像選択肢2)
        Me.変換中の画像選択肢.Controls.Add(Me.画像選択肢1)
        Me.変換中の画像選択肢.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.変換中の画像選択肢.Location = New System.Drawing.Point(6, 3)
        Me.変換中の画像選択肢.Name = "変換中の画像選択肢"
        Me.変換中の画像選択肢.Size = New System.Drawing.Size(203, 57)
        Me.変換中の画像選択肢.TabIndex = 0
        Me.変換中の画像選択肢.TabStop = False
        Me.変換中の画像選択肢.Text = "変換中の画像"
        '
        '画像選択肢2
        '
        Me.画像選択肢2.AutoSize = True
        Me.画像選択肢2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.画像選択肢2.Location = New System.Drawing.Point(6, 33)
        Me.画像選択肢2.Name = "画像選択肢2"
        Me.画像選択肢2.Size = New System.Drawing.Size(86, 22)
        Me.画像選択肢2.TabIndex = 1
        Me.画像選択肢2.Text = "ほかの画像"
        Me.画像選択肢2.UseVisualStyleBackColor = True
        '
        '画像選択肢1
        '
        Me.画像選択肢1.AutoSize = True
        Me.画像選択肢1.Checked = True
        Me.画像選択肢1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.画像選択肢1.Location = New System.Drawing.Point(6, 15)
        Me.画像選択肢1.Name = "画像選択肢1"
        Me.画像選択肢1.Size = New System.Drawing.Size(122, 22)
        Me.画像選択肢1.TabIndex = 0
        Me.画像選択肢1.TabStop = True
        Me.画像選択肢1.Text = "デフォルトの画像"
        Me.画像選択肢1.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "画像ファイル(*.bmp;*.jpg;*.jpeg;*.gif;*.png)|*.bmp;*.jpg;*.jpeg;*.gif;*.png"
        Me.OpenFileDialog1.ReadOnlyChecked = True
        Me.OpenFileDialog1.ShowHelp = True
        Me.OpenFileDialog1.SupportMultiDottedExtensions = True
        Me.OpenFileDialog1.Title = "画像ファイルの選択"
        '
        '変換元指定画面
        '
        Me.変換元指定画面.BackColor = System.Drawing.Color.Transparent
        Me.変換元指定画面.Controls.Add(Me.変換元削除)
        Me.変換元指定画面.Controls.Add(Me.変換元追加)
        Me.変換元指定画面.Controls.Add(Me.変換元指定ラベル)
        Me.変換元指定画面.Controls.Add(Me.変換動画リスト)
        Me.変換元指定画面.Controls.Add(Me.変換元指定説明)
        Me.変換元指定画面.Controls.Add(Me.変換元指定見出し)
        Me.変換元指定画面.Location = New System.Drawing.Point(0, 351)
        Me.変換元指定画面.Name = "変換元指定画面"
        Me.変換元指定画面.Size = New System.Drawing.Size(431, 294)
        Me.変換元指定画面.TabIndex = 21
        Me.変換元指定画面.Visible = False
        '
        '変換元削除
        '
        Me.変換元削除.Enabled = False
        Me.変換元削除.Location = New System.Drawing.Point(114, 268)
        Me.変換元削除.Name = "変換元削除"
        Me.変換元削除.Size = New System.Drawing.Size(62, 23)
        Me.変換元削除.TabIndex = 25
        Me.変換元削除.Text = "削除"
        Me.変換元削除.UseVisualStyleBackColor = True
        '
        '変換元追加
        '
        Me.変換元追加.Location = New System.Drawing.Point(46, 268)
        Me.変換元追加.Name = "変換元追加"
        Me.変換元追加.Size = New System.Drawing.Size(62, 23)
        Me.変換元追加.TabIndex = 24
        Me.変換元追加.Text = "追加"
        Me.変換元追加.UseVisualStyleBackColor = True
        '
        '変換元指定ラベル
        '
        Me.変換元指定ラベル.AutoSize = True
        Me.変換元指定ラベル.BackColor = System.Drawing.Color.Transparent
        Me.変換元指定ラベル.Location = New System.Drawing.Point(42, 99)
        Me.変換元指定ラベル.Name = "変換元指定ラベル"
        Me.変換元指定ラベル.Size = New System.Drawing.Size(93, 20)
        Me.変換元指定ラベル.TabIndex = 23
        Me.変換元指定ラベル.Text = "変換する動画:"
        '
        '変換動画リスト
        '
        Me.変換動画リスト.AllowDrop = True
        Me.変換動画リスト.HorizontalScrollbar = True
        Me.変換動画リスト.ItemHeight = 20
        Me.変換動画リスト.Location = New System.Drawing.Point(46, 122)
        Me.変換動画リスト.Name = "変換動画リスト"
        Me.変換動画リスト.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.変換動画リスト.Size = New System.Drawing.Size(373, 144)
        Me.変換動画リスト.TabIndex = 22
        '
        '変換元指定説明
        '
        Me.変換元指定説明.AutoSize = True
        Me.変換元指定説明.BackColor = System.Drawing.Color.Transparent
        Me.変換元指定説明.Location = New System.Drawing.Point(42, 47)
        Me.変換元指定説明.Name = "変換元指定説明"
        Me.変換元指定説明.Size = New System.Drawing.Size(282, 40)
        Me.変換元指定説明.TabIndex = 1
        Me.変換元指定説明.Text = "変換元の動画を指定してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対象はドラッグ＆ドロップでも指定できます。"
        '
        '変換元指定見出し
        '
        Me.変換元指定見出し.AutoSize = True
        Me.変換元指定見出し.BackColor = System.Drawing.Color.Transparent
        Me.変換元指定見出し.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.変換元指定見出し.Location = New System.Drawing.Point(42, 18)
        Me.変換元指定見出し.Name = "変換元指定見出し"
        Me.変換元指定見出し.Size = New System.Drawing.Size(126, 20)
        Me.変換元指定見出し.TabIndex = 0
        Me.変換元指定見出し.Text = "変換元の動画の指定"
        '
        '変換元の指定
        '
        Me.変換元の指定.AutoSize = True
        Me.変換元の指定.BackColor = System.Drawing.Color.Transparent
        Me.変換元の指定.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.変換元の指定.Location = New System.Drawing.Point(230, 2)
        Me.変換元の指定.Name = "変換元の指定"
        Me.変換元の指定.Size = New System.Drawing.Size(80, 18)
        Me.変換元の指定.TabIndex = 23
        Me.変換元の指定.Text = "変換元の指定"
        Me.変換元の指定.Visible = False
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "すべてのファイル|*.*"
        Me.OpenFileDialog2.Multiselect = True
        Me.OpenFileDialog2.SupportMultiDottedExtensions = True
        Me.OpenFileDialog2.Title = "変換元の動画を指定してください。"
        '
        '保存先指定画面
        '
        Me.保存先指定画面.BackColor = System.Drawing.Color.Transparent
        Me.保存先指定画面.Controls.Add(Me.フォルダ作成ボタン)
        Me.保存先指定画面.Controls.Add(Me.保存先参照)
        Me.保存先指定画面.Controls.Add(Me.保存先警告)
        Me.保存先指定画面.Controls.Add(Me.注意書き)
        Me.保存先指定画面.Controls.Add(Me.ファイル名変更チェック)
        Me.保存先指定画面.Controls.Add(Me.保存先パス)
        Me.保存先指定画面.Controls.Add(Me.保存先ラベル)
        Me.保存先指定画面.Controls.Add(Me.保存先指定説明)
        Me.保存先指定画面.Controls.Add(Me.保存先指定見出し)
        Me.保存先指定画面.Location = New System.Drawing.Point(437, 351)
        Me.保存先指定画面.Name = "保存先指定画面"
        Me.保存先指定画面.Size = New System.Drawing.Size(431, 294)
        Me.保存先指定画面.TabIndex = 24
        Me.保存先指定画面.Visible = False
        '
        'フォルダ作成ボタン
        '
        Me.フォルダ作成ボタン.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.フォルダ作成ボタン.Location = New System.Drawing.Point(90, 98)
        Me.フォルダ作成ボタン.Name = "フォルダ作成ボタン"
        Me.フォルダ作成ボタン.Size = New System.Drawing.Size(239, 23)
        Me.フォルダ作成ボタン.TabIndex = 8
        Me.フォルダ作成ボタン.Text = "フォルダを新規作成"
        Me.フォルダ作成ボタン.UseVisualStyleBackColor = True
        Me.フォルダ作成ボタン.Visible = False
        '
        '保存先参照
        '
        Me.保存先参照.Location = New System.Drawing.Point(334, 98)
        Me.保存先参照.Name = "保存先参照"
        Me.保存先参照.Size = New System.Drawing.Size(75, 23)
        Me.保存先参照.TabIndex = 7
        Me.保存先参照.Text = "参照"
        Me.保存先参照.UseVisualStyleBackColor = True
        '
        '保存先警告
        '
        Me.保存先警告.AutoSize = True
        Me.保存先警告.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保存先警告.ForeColor = System.Drawing.Color.Red
        Me.保存先警告.Location = New System.Drawing.Point(84, 221)
        Me.保存先警告.Name = "保存先警告"
        Me.保存先警告.Size = New System.Drawing.Size(245, 31)
        Me.保存先警告.TabIndex = 6
        Me.保存先警告.Text = "※保存先が存在しません"
        Me.保存先警告.Visible = False
        '
        '注意書き
        '
        Me.注意書き.AutoSize = True
        Me.注意書き.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.注意書き.Location = New System.Drawing.Point(36, 183)
        Me.注意書き.Name = "注意書き"
        Me.注意書き.Size = New System.Drawing.Size(392, 18)
        Me.注意書き.TabIndex = 5
        Me.注意書き.Text = "↑チェックを入れておくと既存のファイルへの上書きを防止できます。"
        '
        'ファイル名変更チェック
        '
        Me.ファイル名変更チェック.AutoSize = True
        Me.ファイル名変更チェック.Location = New System.Drawing.Point(37, 156)
        Me.ファイル名変更チェック.Name = "ファイル名変更チェック"
        Me.ファイル名変更チェック.Size = New System.Drawing.Size(292, 24)
        Me.ファイル名変更チェック.TabIndex = 4
        Me.ファイル名変更チェック.Text = "変換時にファイル名の末尾に""_enc""とつける"
        Me.ファイル名変更チェック.UseVisualStyleBackColor = True
        '
        '保存先パス
        '
        Me.保存先パス.AllowDrop = True
        Me.保存先パス.ImeMode = System.Windows.Forms.ImeMode.AlphaFull
        Me.保存先パス.Location = New System.Drawing.Point(37, 122)
        Me.保存先パス.Name = "保存先パス"
        Me.保存先パス.Size = New System.Drawing.Size(372, 27)
        Me.保存先パス.TabIndex = 3
        '
        '保存先ラベル
        '
        Me.保存先ラベル.AutoSize = True
        Me.保存先ラベル.Location = New System.Drawing.Point(33, 99)
        Me.保存先ラベル.Name = "保存先ラベル"
        Me.保存先ラベル.Size = New System.Drawing.Size(54, 20)
        Me.保存先ラベル.TabIndex = 2
        Me.保存先ラベル.Text = "保存先:"
        '
        '保存先指定説明
        '
        Me.保存先指定説明.AutoSize = True
        Me.保存先指定説明.BackColor = System.Drawing.Color.Transparent
        Me.保存先指定説明.Location = New System.Drawing.Point(42, 47)
        Me.保存先指定説明.Name = "保存先指定説明"
        Me.保存先指定説明.Size = New System.Drawing.Size(282, 40)
        Me.保存先指定説明.TabIndex = 1
        Me.保存先指定説明.Text = "変換元の動画を指定してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対象はドラッグ＆ドロップでも指定できます。"
        '
        '保存先指定見出し
        '
        Me.保存先指定見出し.AutoSize = True
        Me.保存先指定見出し.BackColor = System.Drawing.Color.Transparent
        Me.保存先指定見出し.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保存先指定見出し.Location = New System.Drawing.Point(42, 18)
        Me.保存先指定見出し.Name = "保存先指定見出し"
        Me.保存先指定見出し.Size = New System.Drawing.Size(126, 20)
        Me.保存先指定見出し.TabIndex = 0
        Me.保存先指定見出し.Text = "変換元の動画の指定"
        '
        '保存先の指定
        '
        Me.保存先の指定.AutoSize = True
        Me.保存先の指定.BackColor = System.Drawing.Color.Transparent
        Me.保存先の指定.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保存先の指定.Location = New System.Drawing.Point(336, 2)
        Me.保存先の指定.Name = "保存先の指定"
        Me.保存先の指定.Size = New System.Drawing.Size(80, 18)
        Me.保存先の指定.TabIndex = 26
        Me.保存先の指定.Text = "保存先の指定"
        Me.保存先の指定.Visible = False
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "保存先を指定してください。"
        '
        '変換方法指定画面
        '
        Me.変換方法指定画面.BackColor = System.Drawing.Color.Transparent
        Me.変換方法指定画面.Controls.Add(Me.プロファイルラベル)
        Me.変換方法指定画面.Controls.Add(Me.プロファイルリスト)
        Me.変換方法指定画面.Controls.Add(Me.変換方法指定説明)
        Me.変換方法指定画面.Controls.Add(Me.変換方法指定見出し)
        Me.変換方法指定画面.Location = New System.Drawing.Point(874, 351)
        Me.変換方法指定画面.Name = "変換方法指定画面"
        Me.変換方法指定画面.Size = New System.Drawing.Size(431, 294)
        Me.変換方法指定画面.TabIndex = 27
        Me.変換方法指定画面.Visible = False
        '
        'プロファイルラベル
        '
        Me.プロファイルラベル.AutoSize = True
        Me.プロファイルラベル.Location = New System.Drawing.Point(14, 99)
        Me.プロファイルラベル.Name = "プロファイルラベル"
        Me.プロファイルラベル.Size = New System.Drawing.Size(87, 20)
        Me.プロファイルラベル.TabIndex = 3
        Me.プロファイルラベル.Text = "プロファイル"
        '
        'プロファイルリスト
        '
        Me.プロファイルリスト.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.プロファイルリスト.FormattingEnabled = True
        Me.プロファイルリスト.Location = New System.Drawing.Point(18, 122)
        Me.プロファイルリスト.Name = "プロファイルリスト"
        Me.プロファイルリスト.Size = New System.Drawing.Size(404, 28)
        Me.プロファイルリスト.TabIndex = 2
        '
        '変換方法指定説明
        '
        Me.変換方法指定説明.AutoSize = True
        Me.変換方法指定説明.BackColor = System.Drawing.Color.Transparent
        Me.変換方法指定説明.Location = New System.Drawing.Point(42, 47)
        Me.変換方法指定説明.Name = "変換方法指定説明"
        Me.変換方法指定説明.Size = New System.Drawing.Size(360, 40)
        Me.変換方法指定説明.TabIndex = 1
        Me.変換方法指定説明.Text = "変換方法を指定します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "下のリストから使用するプロファイルを選択してください。"
        '
        '変換方法指定見出し
        '
        Me.変換方法指定見出し.AutoSize = True
        Me.変換方法指定見出し.BackColor = System.Drawing.Color.Transparent
        Me.変換方法指定見出し.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.変換方法指定見出し.Location = New System.Drawing.Point(42, 18)
        Me.変換方法指定見出し.Name = "変換方法指定見出し"
        Me.変換方法指定見出し.Size = New System.Drawing.Size(100, 20)
        Me.変換方法指定見出し.TabIndex = 0
        Me.変換方法指定見出し.Text = "変換方法の指定"
        '
        '変換方法の指定
        '
        Me.変換方法の指定.AutoSize = True
        Me.変換方法の指定.BackColor = System.Drawing.Color.Transparent
        Me.変換方法の指定.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.変換方法の指定.Location = New System.Drawing.Point(440, 2)
        Me.変換方法の指定.Name = "変換方法の指定"
        Me.変換方法の指定.Size = New System.Drawing.Size(92, 18)
        Me.変換方法の指定.TabIndex = 29
        Me.変換方法の指定.Text = "変換方法の指定"
        Me.変換方法の指定.Visible = False
        '
        '変換方法の指定タブ
        '
        Me.変換方法の指定タブ.Image = My.Resources.Resources.Tab_Active
        Me.変換方法の指定タブ.Location = New System.Drawing.Point(432, 0)
        Me.変換方法の指定タブ.Name = "変換方法の指定タブ"
        Me.変換方法の指定タブ.Size = New System.Drawing.Size(108, 24)
        Me.変換方法の指定タブ.TabIndex = 28
        Me.変換方法の指定タブ.TabStop = False
        Me.変換方法の指定タブ.Visible = False
        '
        '保存先の指定タブ
        '
        Me.保存先の指定タブ.Image = My.Resources.Resources.Tab_Active
        Me.保存先の指定タブ.Location = New System.Drawing.Point(324, 0)
        Me.保存先の指定タブ.Name = "保存先の指定タブ"
        Me.保存先の指定タブ.Size = New System.Drawing.Size(108, 24)
        Me.保存先の指定タブ.TabIndex = 25
        Me.保存先の指定タブ.TabStop = False
        Me.保存先の指定タブ.Visible = False
        '
        '変換元の指定タブ
        '
        Me.変換元の指定タブ.Image = My.Resources.Resources.Tab_Active
        Me.変換元の指定タブ.Location = New System.Drawing.Point(216, 0)
        Me.変換元の指定タブ.Name = "変換元の指定タブ"
        Me.変換元の指定タブ.Size = New System.Drawing.Size(108, 24)
        Me.変換元の指定タブ.TabIndex = 22
        Me.変換元の指定タブ.TabStop = False
        Me.変換元の指定タブ.Visible = False
        '
        '設定タブ
        '
        Me.設定タブ.Image = My.Resources.Resources.Tab_Active
        Me.設定タブ.Location = New System.Drawing.Point(108, 0)
        Me.設定タブ.Name = "設定タブ"
        Me.設定タブ.Size = New System.Drawing.Size(108, 24)
        Me.設定タブ.TabIndex = 15
        Me.設定タブ.TabStop = False
        Me.設定タブ.Visible = False
        '
        '背景1
        '
        Me.背景1.Image = My.Resources.Resources.background
        Me.背景1.Location = New System.Drawing.Point(0, 24)
        Me.背景1.Name = "背景1"
        Me.背景1.Size = New System.Drawing.Size(589, 324)
        Me.背景1.TabIndex = 0
        Me.背景1.TabStop = False
        '
        'ホームタブ
        '
        Me.ホームタブ.Image = My.Resources.Resources.Tab_Active
        Me.ホームタブ.Location = New System.Drawing.Point(0, 0)
        Me.ホームタブ.Name = "ホームタブ"
        Me.ホームタブ.Size = New System.Drawing.Size(108, 24)
        Me.ホームタブ.TabIndex = 2
        Me.ホームタブ.TabStop = False
        '
        '背景2
        '
        Me.背景2.Image = My.Resources.Resources.background2
        Me.背景2.Location = New System.Drawing.Point(0, 0)
        Me.背景2.Name = "背景2"
        Me.背景2.Size = New System.Drawing.Size(589, 24)
        Me.背景2.TabIndex = 1
        Me.背景2.TabStop = False
        '
        '開始の確認タブ
        '
        Me.開始の確認タブ.Image = My.Resources.Resources.Tab_Active
        Me.開始の確認タブ.Location = New System.Drawing.Point(540, 0)
        Me.開始の確認タブ.Name = "開始の確認タブ"
        Me.開始の確認タブ.Size = New System.Drawing.Size(108, 24)
        Me.開始の確認タブ.TabIndex = 31
        Me.開始の確認タブ.TabStop = False
        Me.開始の確認タブ.Visible = False
        '
        '開始の確認
        '
        Me.開始の確認.AutoSize = True
        Me.開始の確認.BackColor = System.Drawing.Color.Transparent
        Me.開始の確認.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.開始の確認.Location = New System.Drawing.Point(559, 2)
        Me.開始の確認.Name = "開始の確認"
        Me.開始の確認.Size = New System.Drawing.Size(68, 18)
        Me.開始の確認.TabIndex = 30
        Me.開始の確認.Text = "開始の確認"
        Me.開始の確認.Visible = False
        '
        '開始確認画面
        '
        Me.開始確認画面.BackColor = System.Drawing.Color.Transparent
        Me.開始確認画面.Controls.Add(Me.終了チェック)
        Me.開始確認画面.Controls.Add(Me.開始確認説明)
        Me.開始確認画面.Controls.Add(Me.開始確認見出し)
        Me.開始確認画面.Location = New System.Drawing.Point(1, 648)
        Me.開始確認画面.Name = "開始確認画面"
        Me.開始確認画面.Size = New System.Drawing.Size(431, 294)
        Me.開始確認画面.TabIndex = 32
        Me.開始確認画面.Visible = False
        '
        '終了チェック
        '
        Me.終了チェック.AutoSize = True
        Me.終了チェック.Location = New System.Drawing.Point(46, 191)
        Me.終了チェック.Name = "終了チェック"
        Me.終了チェック.Size = New System.Drawing.Size(327, 24)
        Me.終了チェック.TabIndex = 2
        Me.終了チェック.Text = "動画の変換が全て終了したらパソコンの電源を切る"
        Me.終了チェック.UseVisualStyleBackColor = True
        '
        '開始確認説明
        '
        Me.開始確認説明.AutoSize = True
        Me.開始確認説明.BackColor = System.Drawing.Color.Transparent
        Me.開始確認説明.Location = New System.Drawing.Point(42, 47)
        Me.開始確認説明.Name = "開始確認説明"
        Me.開始確認説明.Size = New System.Drawing.Size(308, 60)
        Me.開始確認説明.TabIndex = 1
        Me.開始確認説明.Text = "変換を開始します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「次へ」をクリックすると設定の不備をチェックし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "問題がなければ変換が開始さ" &
    "れます。"
        '
        '開始確認見出し
        '
        Me.開始確認見出し.AutoSize = True
        Me.開始確認見出し.BackColor = System.Drawing.Color.Transparent
        Me.開始確認見出し.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.開始確認見出し.Location = New System.Drawing.Point(42, 18)
        Me.開始確認見出し.Name = "開始確認見出し"
        Me.開始確認見出し.Size = New System.Drawing.Size(74, 20)
        Me.開始確認見出し.TabIndex = 0
        Me.開始確認見出し.Text = "変換の開始"
        '
        'エンコード中画面
        '
        Me.エンコード中画面.BackColor = System.Drawing.Color.Transparent
        Me.エンコード中画面.Controls.Add(Me.処理状態プログレスバー)
        Me.エンコード中画面.Controls.Add(Me.終了ボタン)
        Me.エンコード中画面.Controls.Add(Me.処理ログ)
        Me.エンコード中画面.Controls.Add(Me.処理状態)
        Me.エンコード中画面.Controls.Add(Me.エンコード中説明)
        Me.エンコード中画面.Controls.Add(Me.エンコード中見出し)
        Me.エンコード中画面.Controls.Add(Me.エンコード中背景)
        Me.エンコード中画面.Location = New System.Drawing.Point(438, 648)
        Me.エンコード中画面.Name = "エンコード中画面"
        Me.エンコード中画面.Size = New System.Drawing.Size(589, 323)
        Me.エンコード中画面.TabIndex = 33
        Me.エンコード中画面.Visible = False
        '
        '処理状態プログレスバー
        '
        Me.処理状態プログレスバー.Location = New System.Drawing.Point(31, 297)
        Me.処理状態プログレスバー.MarqueeAnimationSpeed = 10
        Me.処理状態プログレスバー.Name = "処理状態プログレスバー"
        Me.処理状態プログレスバー.Size = New System.Drawing.Size(440, 23)
        Me.処理状態プログレスバー.TabIndex = 7
        '
        '終了ボタン
        '
        Me.終了ボタン.Location = New System.Drawing.Point(477, 297)
        Me.終了ボタン.Name = "終了ボタン"
        Me.終了ボタン.Size = New System.Drawing.Size(75, 23)
        Me.終了ボタン.TabIndex = 6
        Me.終了ボタン.Text = "終了"
        Me.終了ボタン.UseVisualStyleBackColor = True
        Me.終了ボタン.Visible = False
        '
        '処理ログ
        '
        Me.処理ログ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.処理ログ.FormattingEnabled = True
        Me.処理ログ.ItemHeight = 18
        Me.処理ログ.Location = New System.Drawing.Point(31, 167)
        Me.処理ログ.Name = "処理ログ"
        Me.処理ログ.Size = New System.Drawing.Size(521, 130)
        Me.処理ログ.TabIndex = 5
        '
        '処理状態
        '
        Me.処理状態.AutoSize = True
        Me.処理状態.Location = New System.Drawing.Point(32, 144)
        Me.処理状態.Name = "処理状態"
        Me.処理状態.Size = New System.Drawing.Size(61, 20)
        Me.処理状態.TabIndex = 4
        Me.処理状態.Text = "処理状態"
        '
        'エンコード中説明
        '
        Me.エンコード中説明.AutoSize = True
        Me.エンコード中説明.Location = New System.Drawing.Point(32, 47)
        Me.エンコード中説明.Name = "エンコード中説明"
        Me.エンコード中説明.Size = New System.Drawing.Size(399, 80)
        Me.エンコード中説明.TabIndex = 2
        Me.エンコード中説明.Text = "動画を変換しています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "変換中は動作が重くなることがあります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "また、本ソフトがフリーズし" &
    "ているように見えることがあります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "以下、変換状況です。"
        '
        'エンコード中見出し
        '
        Me.エンコード中見出し.AutoSize = True
        Me.エンコード中見出し.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.エンコード中見出し.Location = New System.Drawing.Point(34, 18)
        Me.エンコード中見出し.Name = "エンコード中見出し"
        Me.エンコード中見出し.Size = New System.Drawing.Size(74, 20)
        Me.エンコード中見出し.TabIndex = 1
        Me.エンコード中見出し.Text = "変換作業中"
        '
        'エンコード中背景
        '
        Me.エンコード中背景.BackgroundImage = CType(resources.GetObject("エンコード中背景.BackgroundImage"), System.Drawing.Image)
        Me.エンコード中背景.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.エンコード中背景.Location = New System.Drawing.Point(0, 0)
        Me.エンコード中背景.Name = "エンコード中背景"
        Me.エンコード中背景.Size = New System.Drawing.Size(589, 323)
        Me.エンコード中背景.TabIndex = 0
        Me.エンコード中背景.TabStop = False
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        '変換中タブ
        '
        Me.変換中タブ.Image = My.Resources.Resources.Tab_Active
        Me.変換中タブ.Location = New System.Drawing.Point(648, 0)
        Me.変換中タブ.Name = "変換中タブ"
        Me.変換中タブ.Size = New System.Drawing.Size(108, 24)
        Me.変換中タブ.TabIndex = 34
        Me.変換中タブ.TabStop = False
        Me.変換中タブ.Visible = False
        '
        '変換中
        '
        Me.変換中.AutoSize = True
        Me.変換中.BackColor = System.Drawing.Color.Transparent
        Me.変換中.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.変換中.Location = New System.Drawing.Point(680, 2)
        Me.変換中.Name = "変換中"
        Me.変換中.Size = New System.Drawing.Size(44, 18)
        Me.変換中.TabIndex = 31
        Me.変換中.Text = "変換中"
        Me.変換中.Visible = False
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1315, 982)
        Me.Controls.Add(Me.変換中)
        Me.Controls.Add(Me.変換中タブ)
        Me.Controls.Add(Me.エンコード中画面)
        Me.Controls.Add(Me.開始確認画面)
        Me.Controls.Add(Me.開始の確認)
        Me.Controls.Add(Me.開始の確認タブ)
        Me.Controls.Add(Me.変換方法の指定)
        Me.Controls.Add(Me.変換方法の指定タブ)
        Me.Controls.Add(Me.変換方法指定画面)
        Me.Controls.Add(Me.保存先の指定)
        Me.Controls.Add(Me.保存先の指定タブ)
        Me.Controls.Add(Me.保存先指定画面)
        Me.Controls.Add(Me.変換元の指定)
        Me.Controls.Add(Me.変換元の指定タブ)
        Me.Controls.Add(Me.変換元指定画面)
        Me.Controls.Add(Me.設定画面)
        Me.Controls.Add(Me.画像類)
        Me.Controls.Add(Me.ボタン類)
        Me.Controls.Add(Me.設定)
        Me.Controls.Add(Me.設定タブ)
        Me.Controls.Add(Me.キャンセルボタン)
        Me.Controls.Add(Me.ホーム)
        Me.Controls.Add(Me.背景1)
        Me.Controls.Add(Me.ホームタブ)
        Me.Controls.Add(Me.背景2)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ffmpいーじー - 動画変換ウィザードの開始"
        Me.ホーム画面.ResumeLayout(False)
        Me.ホーム画面.PerformLayout()
        Me.ボタン類.ResumeLayout(False)
        Me.画像類.ResumeLayout(False)
        CType(Me.ライン, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.横, System.ComponentModel.ISupportInitialize).EndInit()
        Me.設定画面.ResumeLayout(False)
        Me.設定画面.PerformLayout()
        Me.編集中パネル1.ResumeLayout(False)
        Me.編集中パネル2.ResumeLayout(False)
        Me.編集中パネル2.PerformLayout()
        Me.ffmpeg可視選択.ResumeLayout(False)
        Me.ffmpeg可視選択.PerformLayout()
        Me.変換中の画像選択肢.ResumeLayout(False)
        Me.変換中の画像選択肢.PerformLayout()
        Me.変換元指定画面.ResumeLayout(False)
        Me.変換元指定画面.PerformLayout()
        Me.保存先指定画面.ResumeLayout(False)
        Me.保存先指定画面.PerformLayout()
        Me.変換方法指定画面.ResumeLayout(False)
        Me.変換方法指定画面.PerformLayout()
        CType(Me.変換方法の指定タブ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.保存先の指定タブ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.変換元の指定タブ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.設定タブ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.背景1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ホームタブ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.背景2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.開始の確認タブ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.開始確認画面.ResumeLayout(False)
        Me.開始確認画面.PerformLayout()
        Me.エンコード中画面.ResumeLayout(False)
        Me.エンコード中画面.PerformLayout()
        CType(Me.エンコード中背景, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.変換中タブ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents 背景1 As System.Windows.Forms.PictureBox
    Private WithEvents 背景2 As System.Windows.Forms.PictureBox
    Friend WithEvents ホームタブ As System.Windows.Forms.PictureBox
    Friend WithEvents ホーム As System.Windows.Forms.Label
    Friend WithEvents ホーム見出し As System.Windows.Forms.Label
    Friend WithEvents 横 As System.Windows.Forms.PictureBox
    Friend WithEvents ライン As System.Windows.Forms.PictureBox
    Friend WithEvents ホーム説明 As System.Windows.Forms.Label
    Friend WithEvents 設定ボタン As System.Windows.Forms.Button
    Friend WithEvents バージョン情報ボタン As System.Windows.Forms.Button
    Friend WithEvents キャンセルボタン As System.Windows.Forms.Button
    Friend WithEvents 次へボタン As System.Windows.Forms.Button
    Friend WithEvents 戻るボタン As System.Windows.Forms.Button
    Friend WithEvents 設定タブ As System.Windows.Forms.PictureBox
    Friend WithEvents 設定 As System.Windows.Forms.Label
    Friend WithEvents ホーム画面 As System.Windows.Forms.Panel
    Friend WithEvents ボタン類 As System.Windows.Forms.Panel
    Private WithEvents 画像類 As System.Windows.Forms.Panel
    Friend WithEvents 設定画面 As System.Windows.Forms.Panel
    Friend WithEvents 画像ファイルパス As System.Windows.Forms.TextBox
    Friend WithEvents 変換中の画像選択肢 As System.Windows.Forms.GroupBox
    Friend WithEvents 画像選択肢2 As System.Windows.Forms.RadioButton
    Friend WithEvents 画像選択肢1 As System.Windows.Forms.RadioButton
    Friend WithEvents 画像ファイル As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents 画像ファイル参照 As System.Windows.Forms.Button
    Friend WithEvents 設定完了ボタン As System.Windows.Forms.Button
    Friend WithEvents ffmpeg可視選択 As System.Windows.Forms.GroupBox
    Friend WithEvents 可視選択肢1 As System.Windows.Forms.RadioButton
    Friend WithEvents 可視選択肢2 As System.Windows.Forms.RadioButton
    Friend WithEvents 変換元指定画面 As System.Windows.Forms.Panel
    Friend WithEvents 変換元指定説明 As System.Windows.Forms.Label
    Friend WithEvents 変換元指定見出し As System.Windows.Forms.Label
    Friend WithEvents 変換元指定ラベル As System.Windows.Forms.Label
    Friend WithEvents 変換動画リスト As System.Windows.Forms.ListBox
    Friend WithEvents 変換元の指定タブ As System.Windows.Forms.PictureBox
    Friend WithEvents 変換元の指定 As System.Windows.Forms.Label
    Friend WithEvents 変換元追加 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents 変換元削除 As System.Windows.Forms.Button
    Friend WithEvents 保存先指定画面 As System.Windows.Forms.Panel
    Friend WithEvents 保存先指定説明 As System.Windows.Forms.Label
    Friend WithEvents 保存先指定見出し As System.Windows.Forms.Label
    Friend WithEvents 保存先ラベル As System.Windows.Forms.Label
    Friend WithEvents 保存先パス As System.Windows.Forms.TextBox
    Friend WithEvents ファイル名変更チェック As System.Windows.Forms.CheckBox
    Friend WithEvents 注意書き As System.Windows.Forms.Label
    Friend WithEvents 保存先の指定 As System.Windows.Forms.Label
    Friend WithEvents 保存先の指定タブ As System.Windows.Forms.PictureBox
    Friend WithEvents 保存先警告 As System.Windows.Forms.Label
    Friend WithEvents 保存先参照 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents 変換方法指定画面 As System.Windows.Forms.Panel
    Friend WithEvents 変換方法指定説明 As System.Windows.Forms.Label
    Friend WithEvents 変換方法指定見出し As System.Windows.Forms.Label
    Friend WithEvents プロファイルラベル As System.Windows.Forms.Label
    Friend WithEvents プロファイルリスト As System.Windows.Forms.ComboBox
    Friend WithEvents 変換方法の指定タブ As System.Windows.Forms.PictureBox
    Friend WithEvents 変換方法の指定 As System.Windows.Forms.Label
    Friend WithEvents フォルダ作成ボタン As System.Windows.Forms.Button
    Friend WithEvents 開始の確認タブ As System.Windows.Forms.PictureBox
    Friend WithEvents 開始の確認 As System.Windows.Forms.Label
    Friend WithEvents 開始確認画面 As System.Windows.Forms.Panel
    Friend WithEvents 終了チェック As System.Windows.Forms.CheckBox
    Friend WithEvents 開始確認説明 As System.Windows.Forms.Label
    Friend WithEvents 開始確認見出し As System.Windows.Forms.Label
    Friend WithEvents エンコード中画面 As System.Windows.Forms.Panel
    Friend WithEvents エンコード中背景 As System.Windows.Forms.PictureBox
    Friend WithEvents エンコード中見出し As System.Windows.Forms.Label
    Friend WithEvents エンコード中説明 As System.Windows.Forms.Label
    Friend WithEvents 処理状態 As System.Windows.Forms.Label
    Friend WithEvents 終了ボタン As System.Windows.Forms.Button
    Friend WithEvents 処理ログ As System.Windows.Forms.ListBox
    Friend WithEvents 処理状態プログレスバー As System.Windows.Forms.ProgressBar
    Friend WithEvents Process1 As System.Diagnostics.Process
    Friend WithEvents 変換中タブ As System.Windows.Forms.PictureBox
    Friend WithEvents 変換中 As System.Windows.Forms.Label
    Friend WithEvents プロファイル編集ボタン As System.Windows.Forms.Button
    Friend WithEvents 編集中パネル1 As System.Windows.Forms.Panel
    Friend WithEvents 編集中パネル2 As System.Windows.Forms.Panel
    Friend WithEvents ステータスラベル As System.Windows.Forms.Label
    Friend WithEvents アップデートボタン As System.Windows.Forms.Button
    Friend WithEvents アップデートラベル As System.Windows.Forms.Label

End Class
