Imports NAME_ファイル仕分くん.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module UI
    ' Runs act once from a WinForms timer, inside the next message loop that the test enters.
    Sub Later(act As Action)
        Dim t As New Timer With {.Interval = 50}
        ' The timer is disposed before act runs, so it fires once even if act blocks or throws.
        AddHandler t.Tick, Sub()
                               t.Dispose()
                               act()
                           End Sub
        t.Start()
    End Sub

    Function Extensions(form As F10_メイン処理, video As Boolean) As String
        ' The extension boxes are the UCTL_TXTBOX_10 controls on Panel2 for images or Panel3 for
        ' videos, ordered by name; empty boxes after the filled ones leave trailing spaces, which
        ' Trim removes.
        Dim boxes = From c In If(video, form.Panel3, form.Panel2).Controls.OfType(Of UCTL_TXTBOX_10)() Order By c.Name
        Return String.Join(" ", boxes.Select(Function(b) b.Text)).Trim()
    End Function
End Module

Public Class StartTests
    <Fact>
    Public Sub The_start_opens_the_main_form_with_the_settings_defaults()
        MySettings.Default.Reset()
        Dim shown As F10_メイン処理 = Nothing
        Dim seen As String = ""
        ' The timer is queued before Run because Run blocks in the message loop until the main
        ' form closes, and the check runs inside that loop.
        Later(Sub()
                  shown = CType(Application.OpenForms(0), F10_メイン処理)
                  seen = String.Join("|", Extensions(shown, False), Extensions(shown, True), shown.RBTN_画像_形式1.Checked,
                                     shown.LAB_画像格納フォルダ.Text, shown.LAB_画像保存先フォルダ.Text, shown.LAB_動画格納フォルダ.Text, shown.LAB_動画保存先フォルダ.Text)
                  shown.Close()
              End Sub)
        Call New MyApplication().Run({})
        Assert.NotNull(shown)
        ' By default there are four image and four video extensions, 形式1 is checked and all four
        ' folder labels are empty.
        Assert.Equal("JPG JPEG PNG BMP|MP4 WMV AVI MOV|True||||", seen)
    End Sub

    <Fact>
    Public Sub What_the_window_holds_when_it_closes_is_what_the_next_one_opens_with()
        MySettings.Default.Reset()
        Using first As New F10_メイン処理
            ' Everything set on the first window before it closes must appear in a second window,
            ' including the fifth image extension.
            first.Show()
            first.LAB_画像格納フォルダ.Text = "/in/img"
            first.LAB_画像保存先フォルダ.Text = "/out/img"
            first.LAB_動画格納フォルダ.Text = "/in/mov"
            first.LAB_動画保存先フォルダ.Text = "/out/mov"
            first.RBTN_画像_形式2.Checked = True
            first.TXT_画像拡張子_05.Text = "GIF"
            first.Close()
        End Using
        Using second As New F10_メイン処理
            second.Show()
            Assert.Equal({"/in/img", "/out/img", "/in/mov", "/out/mov"},
                         {second.LAB_画像格納フォルダ.Text, second.LAB_画像保存先フォルダ.Text, second.LAB_動画格納フォルダ.Text, second.LAB_動画保存先フォルダ.Text})
            Assert.True(second.RBTN_画像_形式2.Checked)
            Assert.Equal("JPG JPEG PNG BMP GIF", Extensions(second, False))
            second.Close()
        End Using
        ' Resetting clears the saved folders so later tests start from the defaults.
        MySettings.Default.Reset()
    End Sub

    <Fact>
    Public Sub The_progress_dialog_shows_the_percent()
        Using progress As New FSUB_状況表示サブ
            progress.FUNC_最大値設定("1/2 ファイル一覧の生成", 200)
            ' 25 of 200 is 12.5, shown with one decimal, a space and the percent sign.
            progress.FUNC_現在値設定(25)
            Assert.Equal("12.5 %", progress.LAB_パーセント.Text)
        End Using
    End Sub
End Class
