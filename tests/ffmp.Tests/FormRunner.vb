Imports System.Reflection

'Shows Form1 as the program does, with setting.ini and Transcoding.ini in a folder of the test's own,
'and answers the dialogs that it opens.
Friend Module FormRunner

    Friend ReadOnly ProgramFolder As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)

    Friend Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ffmp-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Friend Function Start(ByVal folder As String) As Form1
        Dim form As New Form1
        form.実行元パス = ProgramFolder
        form.設定ファイル = folder + "\setting.ini"
        form.変換プロファイル = folder + "\Transcoding.ini"
        form.Show()
        Return form
    End Function

    'Closes the form without the program's End, answering its question if it asks.
    Friend Sub Finish(ByVal form As Form1)
        form.完了フラグ = False
        Answering(DialogResult.Yes, AddressOf form.Close)
        form.Dispose()
    End Sub

    'Runs action; each modal dialog that it opens is recorded by its text and closed with result.
    Friend Function Answering(ByVal result As DialogResult, ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           seen.Add(If(message IsNot Nothing, CStr(message.GetValue(dialog)), String.Join(" ", dialog.Controls.Cast(Of Control)().Select(Function(c) c.Text))))
                                           dialog.DialogResult = result
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function

    Friend Sub Handle(ByVal form As Form1, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        GetType(Form1).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {sender, e})
    End Sub

    'Takes the wizard from home to 保存先, with the files dropped on 変換元.
    Friend Sub ToTheDestination(ByVal form As Form1, ByVal ParamArray files As String())
        form.次へボタン.PerformClick()
        Handle(form, "変換動画リスト_DragDrop", form.変換動画リスト, Drop(files))
        form.次へボタン.PerformClick()
    End Sub

    Friend Function Drop(ByVal ParamArray paths As String()) As DragEventArgs
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
    End Function

    'A 64x48 picture, saved as PNG.
    Friend Function Picture(ByVal folder As String, ByVal name As String) As String
        Dim file As String = Path.Combine(folder, name)
        Using image As New Bitmap(64, 48)
            image.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    'A second of test pattern with sound, made by ffmpeg.
    Friend Function MakeVideo(ByVal path As String) As String
        Run("ffmpeg", "-v error -y -f lavfi -i testsrc=duration=1:size=160x120:rate=10 -f lavfi -i sine=duration=1 -shortest """ + path + """")
        Return path
    End Function

    Friend Function Run(ByVal program As String, ByVal arguments As String) As Integer
        Using p As Process = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

End Module
